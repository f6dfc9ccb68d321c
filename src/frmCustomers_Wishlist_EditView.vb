''' <summary>
''' Shows one customer's wishlist in a list view and lets the user refresh it, delete selected
''' entries or open a form to add more. The caller sets CustRef and may call LoadUnlockedPhoto and
''' LoadWishlist; the refresh, delete and add buttons then reuse CustRef. LoadWishlist builds list
''' rows in a fixed column order, and DeleteItems reads the wishlist ID back from the fifth column,
''' so the two methods must agree on that order. On load, the colour scheme is read from a config
''' file in the startup folder.
''' </summary>
Public Class frmCustomers_Wishlist_EditView
    ''' <summary>
    ''' Customer key for the refresh, delete and add actions; it stays 0 until the caller assigns
    ''' it.
    ''' </summary>
    Friend CustRef As Integer
    Private Sub frmCustomers_Wishlist_EditView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SubMain.StyleXP(Me)
        Call Me.SetColourScheme()
    End Sub

    Private Sub frmCustomers_Wishlist_EditView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim ClsCongfig As New clsConfigSettingClass
            ClsCongfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The comparison is a case-sensitive string match, so only the exact value "TRUE"
            ' turns the scheme on; any other value leaves the designer colours in place.
            If ClsCongfig.MyGet("EnableColourScheme") = "TRUE" Then

                'Change ToolBar
                If ClsCongfig.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Change Controls ForeColour
                Dim CTRL As Control
                ' Only the direct children of BlendPanel1 are recoloured, not controls nested
                ' inside them.
                For Each CTRL In Me.BlendPanel1.Controls
                    CTRL.ForeColor = System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("FontColour"))
                Next

                'Change Blends
                Select Case ClsCongfig.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(ClsCongfig.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Settings applied before the failing step stay in effect, because nothing is rolled
            ' back.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Dim m_Bitmap As Bitmap

    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Dispose of the old image.
        If Not (m_Bitmap Is Nothing) Then
            ' The picture box is detached before the old bitmap is disposed, so it is never left
            ' showing a disposed image.
            picCustPhoto.Image = Nothing
            m_Bitmap.Dispose()
        End If

        ' Load the file into a temporary Bitmap.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Copy the picture onto a new Bitmap
        ' to avoid locking the file.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()

        ' Dispose of the temporary Bitmap.
        bm.Dispose()

        ' Display the new image.
        picCustPhoto.Image = m_Bitmap
        picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Friend Sub LoadWishlist(ByVal CustRef As String)
        Try
            ' Clearing first makes item index K match row K, which the SubItems calls in the loop
            ' rely on.
            lstviewWishlist.Items.Clear()

            ' The LEFT JOIN gives one row per rental item, and DISTINCT collapses these back to
            ' one row per wishlist entry. For example, a title with 3 copies, 2 of them with
            ' status 'IN', yields one row with TOTAL_IN 2 and TOTAL_COPIES 3. A title with no
            ' rental items still appears, with both counts 0.
            Dim SQLString As String = "SELECT DISTINCT " & _
            "VJ_CUST_WISHLISTS.CUST_REF, " & _
            "VJ_CUST_WISHLISTS.TITLE, " & _
            "VJ_CUST_WISHLISTS.RENTL_ID, " & _
            "VJ_CUST_WISHLISTS.RENTAL_TYPE, " & _
            "(SELECT COUNT(VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS) FROM VJ_RENTAL_ITEMS WHERE ([VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS] = 'IN') AND  ([VJ_RENTAL_ITEMS.RENTL_ID] = [VJ_CUST_WISHLISTS.RENTL_ID])) AS TOTAL_IN, " & _
            "(SELECT COUNT(VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS) FROM VJ_RENTAL_ITEMS WHERE  ([VJ_RENTAL_ITEMS.RENTL_ID] = [VJ_CUST_WISHLISTS.RENTL_ID])) AS TOTAL_COPIES , " & _
            "VJ_CUST_WISHLISTS.WISHLIST_ID " & _
            "FROM VJ_CUST_WISHLISTS " & _
            "LEFT JOIN VJ_RENTAL_ITEMS ON VJ_CUST_WISHLISTS.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID " & _
            " WHERE" & _
            "(VJ_CUST_WISHLISTS.CUST_REF = ? ) "

            Dim Adapter As New OleDb.OleDbDataAdapter(SQLString, SubMain.VJDBConn)
            ' CustRef arrives as a string and is converted to an integer here. A non-numeric value
            ' throws, and the error is reported through the Catch block.
            Adapter.SelectCommand.Parameters.AddWithValue("?", CInt(CustRef))
            Dim DS As New DataSet
            Adapter.Fill(DS)

            If DS.Tables(0).Rows.Count > 0 Then
                Dim K As Integer
                For K = 0 To DS.Tables(0).Rows.Count - 1
                    ' The columns are rental type, title, rental ID, availability and wishlist ID.
                    ' DeleteItems reads SubItems(4), so this order must not change.
                    lstviewWishlist.Items.Add(NullHelper(DS.Tables(0).Rows(K)("RENTAL_TYPE")))
                    lstviewWishlist.Items(K).SubItems.Add(NullHelper(DS.Tables(0).Rows(K)("TITLE")))
                    lstviewWishlist.Items(K).SubItems.Add(NullHelper(DS.Tables(0).Rows(K)("RENTL_ID")))
                    ' This produces text such as "2 Of 3 available".
                    lstviewWishlist.Items(K).SubItems.Add(DS.Tables(0).Rows(K)("TOTAL_IN") & " Of " & DS.Tables(0).Rows(K)("TOTAL_COPIES") & " available")
                    lstviewWishlist.Items(K).SubItems.Add(DS.Tables(0).Rows(K)("WISHLIST_ID"))
                    lstviewWishlist.Items(K).ImageIndex = 0
                Next
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Customers wishlist", Me.Name.ToString)
        End Try
    End Sub

    Private Sub DeleteItems()
        Call SubMain.WaitCursor()
        Try
            If lstviewWishlist.SelectedItems.Count > 0 Then
                Dim massmsg As DialogResult
                If lstviewWishlist.SelectedItems.Count = 1 Then
                    massmsg = MessageBox.Show("Are you sure you want to delete this item?", "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                Else
                    massmsg = MessageBox.Show("Are you sure you want to delete these items?", "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                End If

                If massmsg = Windows.Forms.DialogResult.Yes Then
                    Dim I As Integer
                    ' The loop only issues DELETE commands and does not change the list view, so
                    ' SelectedItems keeps the same count and indices throughout.
                    For I = 0 To lstviewWishlist.SelectedItems.Count - 1
                        Dim SQLString As String = "DELETE FROM VJ_CUST_WISHLISTS WHERE (WISHLIST_ID = ?)"
                        Dim MyCommand As New OleDb.OleDbCommand(SQLString, VJDBConn)
                        ' Each wishlist row is deleted by its own key, taken from the fifth column
                        ' that LoadWishlist filled in.
                        MyCommand.Parameters.AddWithValue("?", CInt(lstviewWishlist.SelectedItems(I).SubItems(4).Text))
                        Dim ReturnValue As Int16 = MyCommand.ExecuteNonQuery

                    Next
                    ' The list is rebuilt once, after all deletes, so the view matches the table
                    ' again.
                    Call LoadWishlist(CustRef)
                End If
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Deleting Items", Me.Name.ToString)
        Finally
            ' The cursor is restored whether the user declines, the deletes succeed or an error
            ' occurs.
            Call SubMain.RestoreCursor()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call DeleteItems()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call LoadWishlist(CustRef)
    End Sub

    Private Sub cmdAddItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItems.Click
        Try
            ' The add form is an MDI child of MainForm and receives a copy of the customer details
            ' shown here, plus the same photo Image object and the same CustRef.
            Wishlist_Add = New frmCustomers_Wishlist_Add
            With Wishlist_Add
                .MdiParent = MainForm
                .lblName.Text = Me.lblName.Text
                .lblSurname.Text = Me.lblSurname.Text
                .lblIDNumber.Text = Me.lblIDNumber.Text
                .lblCellNumber.Text = Me.lblCellNumber.Text
                .lblAddress.Text = Me.lblAddress.Text
                .CustRef = CustRef
                .picCustPhoto.Image = Me.picCustPhoto.Image
                .Show()
            End With
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Adding Wishlist Items", Me.Name.ToString)
        End Try
    End Sub
End Class
