' Collects titles into a customer's wishlist list view and saves them as rows of VJ_CUST_WISHLISTS
' in one database transaction. AddItems opens either the rental finder or the coming-soon list as
' a modal dialog, tagged with TransType "AddWhishlistItem". Save reads each list row by fixed
' column positions: the item text is the rental type, sub-item 1 the title, sub-item 2 the rental
' id and sub-item 3 the value stored in CS_ID. CustRef must be set before Save runs, and
' SetColourScheme styles the form from the config file on load.
Imports VbPowerPack

Public Class frmCustomers_Wishlist_Add

    ''' <summary>
    ''' Customer key written to CUST_REF on every inserted row; set by the code that opens this
    ''' form.
    ''' </summary>
    Friend CustRef As Integer
    ''' <summary>
    ''' Bitmap owned by this form and shown in picCustPhoto; LoadUnlockedPhoto disposes it before
    ''' replacing it.
    ''' </summary>
    Private m_Bitmap As Bitmap

    Private Sub frmCustomers_Wishlist_Add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call StyleXP(Me)


        ' The colour scheme is applied before the grid menu is built.
        Call SetColourScheme()
        Call CreateGridMenu()

    End Sub

    Private Sub frmCustomers_Wishlist_Add_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder. Nothing changes unless EnableColourScheme
    ''' is exactly "TRUE", since the comparison is a plain case-sensitive string match. A BlendDir
    ''' value outside the four cases leaves the panel's blend as it was. Any exception, such as a
    ''' colour string FromHtml cannot parse, is reported through AppErrors. Changes made before the
    ''' failing step stay applied.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim cSetting As clsConfigSettingClass
        Dim frmCntrl As Control

        Try

            cSetting = New clsConfigSettingClass
            cSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            If cSetting.MyGet("EnableColourScheme") = "TRUE" Then

                If cSetting.MyGet("CustomerToolBar") = "TRUE" Then

                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(cSetting.MyGet("ToolbarColour"))

                Else

                    Me.CommandBar1.CustomBackground = False

                End If

                ' Only direct children of BlendPanel1 are recoloured; controls nested inside them
                ' are not visited.
                For Each frmCntrl In Me.BlendPanel1.Controls

                    frmCntrl.ForeColor = ColorTranslator.FromHtml(cSetting.MyGet("FontColour"))

                Next

                Select Case cSetting.MyGet("BlendDir")

                    Case "Horizontal"

                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.Horizontal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                    Case "Vertical"

                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.Vertical, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))

                    Case "ForwardDiagonal"

                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))


                    Case "BackwardDiagonal"

                        Me.BlendPanel1.Blend = New BlendFill(BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(cSetting.MyGet("StartColour")), ColorTranslator.FromHtml(cSetting.MyGet("EndColour")))


                End Select

                Me.Refresh()

            End If

        Catch ex As Exception

            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    Private Sub Closeform()

        WaitCursor()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reading the file into memory first avoids holding the file open. Copying the pixels into a
    ''' new bitmap means m_Bitmap does not depend on the source image or its stream.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Discard any previous bitmap.
        If m_Bitmap Is Nothing = False Then m_Bitmap.Dispose()

        ' Load the regular image.
        Dim src_bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Create the bitmap.
        m_Bitmap = New Bitmap(src_bm.Width, src_bm.Height)

        ' Make a Graphics object for the results Bitmap.
        Dim gr_dest As Graphics = Graphics.FromImage(m_Bitmap)


        ' Draw the image unaltered with its regular opacity.
        gr_dest.DrawImage(src_bm, 0, 0, src_bm.Width, src_bm.Height)
        gr_dest.Dispose()

        ' Safe to dispose here because m_Bitmap already holds its own copy of the drawn pixels.
        src_bm.Dispose()

        Me.picCustPhoto.Image = m_Bitmap
        Me.picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage

    End Sub

    ''' <summary>
    ''' Source selects the dialog; any value other than "Rentals" or "ComingSoon" does nothing.
    ''' ShowDialog blocks until the dialog closes.
    ''' </summary>
    Private Sub AddItems(ByVal Source As String)

        WaitCursor()

        Select Case Source

            Case "Rentals"

                Dim frmFindItem As New frmRentals_FindItem

                With frmFindItem

                    .TransType = "AddWhishlistItem"
                    ' Shows the current row count in the finder, for example "3 items added" when
                    ' the list holds three rows.
                    .lblAddItems.Text = Me.lstviewWishlist.Items.Count & " items added"
                    .Text = "Find Rental"
                    .chbTagged.Visible = False
                    .lblReservationDate.Visible = False
                    .dtpReserveDate.Visible = False
                    .ShowDialog()

                End With

            Case "ComingSoon"

                Dim frmComingSoonAdd As New frmRentals_ComingSoon_List

                With frmComingSoonAdd

                    .TransType = "AddWhishlistItem"
                    .Text = "Find Rental"
                    ' Edit, delete and create commands and their separators are hidden so the
                    ' coming-soon list offers only adding.
                    .cmdCreateRental.Visible = False
                    .cmdDelete.Visible = False
                    .cmdEdit.Visible = False
                    .cmdAddItem.Visible = True
                    .cmdSep1.Visible = False
                    .cmdSep2.Visible = False
                    .cmdSep3.Visible = False
                    .ShowDialog()

                End With

        End Select


    End Sub

    ''' <summary>
    ''' An empty list rolls back at once and shows a balloon on cmdAddItem. Because Exit Sub sits
    ''' inside Try, the Finally block still restores the cursor. Otherwise every row is inserted,
    ''' then all are committed together.
    ''' </summary>
    Private Sub Save()

        Dim i As Integer

        WaitCursor()

        ' The transaction starts outside Try, so an exception from BeginTransaction is not handled
        ' by this method.
        Dim trans_wishlists As OleDb.OleDbTransaction = VJDBConn.BeginTransaction

        Try

            If Me.lstviewWishlist.Items.Count = 0 Then
                trans_wishlists.Rollback()
                Call BallonError("Video Junky", "Please add items.", Me.cmdAddItem)
                Exit Sub
            End If

            For i = 0 To Me.lstviewWishlist.Items.Count - 1

                Dim rowcount As Short
                Dim RentalNo As String
                Dim ReservationDate As String
                Dim Query_Update As String
                Dim WishListItems As OleDb.OleDbCommand

                ' Only a single space counts as "no rental id" here; that case becomes DBNull. Any
                ' other text is sent as it is.
                If Me.lstviewWishlist.Items.Item(i).SubItems(2).Text <> " " Then
                    RentalNo = Me.lstviewWishlist.Items.Item(i).SubItems(2).Text
                Else
                    RentalNo = "NULL"
                End If

                ' Trim makes a whitespace-only cell count as empty, so it is stored as NULL.
                If Trim(Me.lstviewWishlist.Items.Item(i).SubItems(3).Text) <> "" Then

                    ReservationDate = Me.lstviewWishlist.Items.Item(i).SubItems(3).Text

                Else

                    ReservationDate = "NULL"

                End If

                ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls
                ' below must follow this column order.
                Query_Update = "INSERT INTO VJ_CUST_WISHLISTS " & _
                                  " (CUST_REF, LAST_UPD_PSN, RENTAL_TYPE, RENTL_ID, TITLE,CS_ID) " & _
                                  " VALUES (?, ?, ?, ?, ?, ? )"

                WishListItems = New OleDb.OleDbCommand(Query_Update, VJDBConn)

                WishListItems.Parameters.AddWithValue("@CUST_REF", CustRef)
                WishListItems.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser)
                WishListItems.Parameters.AddWithValue("@RENTAL_TYPE", Me.lstviewWishlist.Items.Item(i).Text)
                ' IIf evaluates both branches; CObj gives both results the type Object so either
                ' can be passed as the value.
                WishListItems.Parameters.AddWithValue("@RENTL_ID", IIf(RentalNo = "NULL", DBNull.Value, CObj(RentalNo)))
                WishListItems.Parameters.AddWithValue("@TITLE", Me.lstviewWishlist.Items.Item(i).SubItems(1).Text)
                WishListItems.Parameters.AddWithValue("@CS_ID", IIf(ReservationDate = "NULL", DBNull.Value, CObj(ReservationDate)))

                WishListItems.Transaction = trans_wishlists

                rowcount = WishListItems.ExecuteNonQuery

            Next
         


            ' Commit comes only after every insert succeeds; a failure on any row jumps to the
            ' Catch and rolls all of them back.
            trans_wishlists.Commit()

            ' Disabling save and add after commit stops the same list from being inserted twice;
            ' New is then the way forward.
            Me.cmdSave.Enabled = False
            Me.cmdAddItem2.Enabled = False
            ' Indexes 0 and 1 are the Add and Remove items, in the order CreateGridMenu adds them.
            Me.cntxtMnuGrid.MenuItems(0).Enabled = False
            Me.cntxtMnuGrid.MenuItems(1).Enabled = False
            Me.cmdnew.Enabled = True


        Catch ex As Exception

            trans_wishlists.Rollback()
            Call AppErrors(ex.Message, ex.Source.ToString, "Saving Wishlist Items", Me.Name.ToString)

        Finally

            Call RestoreCursor()

        End Try

    End Sub

    ''' <summary>
    ''' The menu is cleared first so calling this again does not duplicate entries. Add uses Ctrl+A
    ''' and Remove uses Ctrl+R.
    ''' </summary>
    Private Sub CreateGridMenu()

        Dim tmpcntxtMnuItem As New System.EventHandler(AddressOf mnuAddItem_Click)
        Dim tmpcntxtMnuItem1 As New System.EventHandler(AddressOf mnuRemoveItem_Click)
        gsmnustyle3.CMenuItem.SetImageList = Me.imgList_Icons
        Me.cntxtMnuGrid.MenuItems.Clear()
        With Me.cntxtMnuGrid.MenuItems

            .Add(New gsmnustyle3.CMenuItem(1, "&Add Item  ", tmpcntxtMnuItem, Shortcut.CtrlA, False))
            .Add(New gsmnustyle3.CMenuItem(4, "&Remove Item  ", tmpcntxtMnuItem1, Shortcut.CtrlR, False))

        End With

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    
            Call Me.Closeform()

    End Sub

    Private Sub cmdAddItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem2.Click

            AddItems("Rentals")

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

            Save()

    End Sub

    Private Sub mnuAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddItem.Click

            AddItems("Rentals")

    End Sub

    Private Sub mnuRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click

        If Me.lstviewWishlist.SelectedItems.Count > 0 Then

            ' Only the first selected row is removed, even when several are selected.
            Me.lstviewWishlist.SelectedItems(0).Remove()

        End If


    End Sub

    ''' <summary>
    ''' Opens the customer finder as an MDI child of MainForm with TransType "NewWishlistItem", then
    ''' closes this form.
    ''' </summary>
    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click

        WaitCursor()

        Try

            Dim NewFrmCustomersWishList As New frmFindCustomer

            With NewFrmCustomersWishList
                .TransType = "NewWishlistItem"
                .MdiParent = MainForm
                .Show()
            End With

            Me.Close()

        Catch ex As Exception


        End Try

    End Sub

    Private Sub cmdAddFromComingSoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFromComingSoon.Click

        AddItems("ComingSoon")

    End Sub

    Private Sub cmdAddFromRentals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFromRentals.Click

        AddItems("Rentals")

    End Sub

End Class
