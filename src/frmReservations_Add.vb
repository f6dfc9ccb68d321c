' Collects the items a customer wants to reserve in a list view, lets the user tag or untag rows,
' and writes every row to VJ_RESERVATIONS inside one OleDb transaction. Items are picked through a
' modal frmRentals_FindItem opened with TransType "NewReservation". Save reads fixed list columns:
' sub-item 4 is the date, 5 the YES/NO tag, 6 the item id and 7 the customer reference. Load
' applies the colour scheme from the config file and then builds the grid context menu that Save
' later relies on by index. After a successful save, further tagging and adding is switched off
' and the New button starts another customer search.
Imports System.Data.OleDb

Public Class frmReservations_Add

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Global Variables"
    Friend CustRef As Integer
    ''' <summary>
    ''' Kept as a field so LoadUnlockedPhoto can dispose the previous photo before it replaces it in
    ''' picCustPhoto.
    ''' </summary>
    Dim m_Bitmap As Bitmap
#End Region

#Region "Sub Main Events"

    Private Sub frmReservations_Add_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)

        'Set to colour scheme
        SetColourScheme()
        ' Must run on load, because Save disables menu entries by position and expects this menu
        ' to exist.
        CreateGridMenu()
    End Sub

    Private Sub frmReservations_Add_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

#End Region

#Region "Declarations"

    Friend Sub SetColourScheme()
        'Set colour scheme
        Dim objConfig As Video_Junky_2006.clsConfigSettingClass
        Dim ctrlForm As Control
        Dim strColString As String
        Try

            objConfig = New Video_Junky_2006.clsConfigSettingClass

            ' The settings file is looked up in the application's startup folder, not the current
            ' directory.
            objConfig.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            'Check if colour scheme is enabled
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then
                'Toolbar Colour
                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml accepts forms like "#336699" or a named colour. A value it cannot
                    ' parse throws into the catch below, and the remaining colour steps are
                    ' skipped.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If


                'Font Colour
                For Each ctrlForm In BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 are recoloured. Controls nested inside
                    ' containers on the panel keep their own colour.
                    ctrlForm.ForeColor = System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("FontColour"))
                Next

                'Form Colour
                Select Case objConfig.MyGet("BlendDir")
                    ' A BlendDir value other than these four leaves the panel's existing blend
                    ' unchanged.
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If
        Catch myException As Exception
            'Displays an error message if an exception occurs.
            AppErrors(myException.Message, myException.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Closeform()
        WaitCursor()
        Me.Close()

    End Sub

    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Delete the previous bitmap if it's there.
        If Not (m_Bitmap Is Nothing) Then m_Bitmap.Dispose()
        ' The file is read fully into memory and then copied onto a fresh bitmap. The displayed
        ' image therefore depends on neither the file nor the stream, and the photo file is not
        ' held open.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        ' Passing an explicit width and height draws pixel for pixel, so a source saved at a
        ' different DPI is not rescaled during the copy.
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()
        bm.Dispose()
        Me.picCustPhoto.Image = m_Bitmap
        ' StretchImage fills the box without keeping the aspect ratio.
        Me.picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub AddItems()
        WaitCursor()
        'Add Rentals
        Dim frmAddItems As New frmRentals_FindItem
        With frmAddItems
            .TransType = "NewReservation"
            ' Shows the current row count, for example "3 items added". ShowDialog blocks until
            ' the find form closes.
            .lblAddItems.Text = lstviewReservations.Items.Count & " items added"
            .ShowDialog()
        End With
    End Sub

    Private Sub Save()
        WaitCursor()
        Dim trnSQL As OleDbTransaction = Nothing
        Try
            Dim x As Integer
            Dim cmdTrans As OleDbCommand
            Dim intrec As Short
            Dim strSQL As String
            Dim strTagged As Boolean

            'Check that items were added to the list
            If lstviewReservations.Items.Count = 0 Then
                ' An empty list returns before any command or transaction is created.
                BallonError("", "Please add items to reserve", cmdAddItem)
                Exit Sub
            End If

            cmdTrans = New OleDbCommand

            cmdTrans.Connection = VJDBConn
            ' One INSERT per row, all in one transaction, so an exception part way rolls back the
            ' rows already inserted and leaves Save enabled for a retry.
            trnSQL = VJDBConn.BeginTransaction()
            cmdTrans.Transaction = trnSQL

            For x = 0 To (lstviewReservations.Items.Count - 1)

                ' Only the exact text "YES" counts as tagged. Any other text, including blank, is
                ' saved as False.
                If lstviewReservations.Items(x).SubItems(5).Text = "YES" Then
                    strTagged = True
                Else
                    strTagged = False
                End If

                ' OleDb binds parameters by position to the question marks, not by name. The
                ' AddWithValue calls below must therefore stay in the order ITEM_ID, CUST_REF,
                ' RESERVE_DTE, LAST_UPD_PSN, TAGGED.
                strSQL = "INSERT INTO VJ_RESERVATIONS (ITEM_ID, CUST_REF, RESERVE_DTE, LAST_UPD_PSN,RESERVE_STATUS, TAGGED) VALUES (" & _
                "?, ?, ?, ?, 'RESERVED', ? )"


                cmdTrans.CommandText = strSQL
                ' The same command is reused for every row. Without clearing, the second row would
                ' carry ten parameters and the insert would fail.
                cmdTrans.Parameters.Clear()
                cmdTrans.Parameters.AddWithValue("@ITEM_ID", lstviewReservations.Items(x).SubItems(6).Text())
                cmdTrans.Parameters.AddWithValue("@CUST_REF", lstviewReservations.Items(x).SubItems(7).Text())
                ' The date is passed as the cell's display text, not as a typed date value.
                cmdTrans.Parameters.AddWithValue("@RESERVE_DTE", lstviewReservations.Items(x).SubItems(4).Text())
                cmdTrans.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser)
                cmdTrans.Parameters.AddWithValue("@TAGGED", strTagged)
                intrec = cmdTrans.ExecuteNonQuery()

            Next
            trnSQL.Commit()
            ' Clearing the reference after commit means a failure in the UI updates below will not
            ' call Rollback on a transaction that is already committed.
            trnSQL = Nothing

            'Set Save to false
            Me.cmdSave.Enabled = False
            'Disable Adding restrictions
            Me.cmdAddItem2.Enabled = False
            ' Positions 0 and 1 are Tag and Un-Tag as added in CreateGridMenu. Reordering that
            ' menu changes which entries get locked here.
            Me.cntxtMnuGrid.MenuItems(0).Enabled = False
            Me.cntxtMnuGrid.MenuItems(1).Enabled = False
            ' New is enabled only after a successful save.
            Me.cmdnew.Enabled = True

        Catch myexception As Exception
            If trnSQL IsNot Nothing Then trnSQL.Rollback()
            'Displays an error message if an exception occurs.
            AppErrors(myexception.Message, myexception.Source.ToString, "Saving Reservations", Me.Name.ToString)
        End Try
    End Sub

    'Context Menu
    Private Sub CreateGridMenu()
        ' These handlers are attached to the context menu entries; the same methods also handle
        ' the matching form controls through their Handles clauses.
        Dim menuHandler As System.EventHandler = AddressOf Me.mnuAddItem_Click
        Dim mnuRemoveItemHandler As System.EventHandler = AddressOf Me.mnuRemoveItem_Click
        Dim cmdTagHandler As System.EventHandler = AddressOf Me.cmdTag_Click
        Dim cmdUnTagHandler As System.EventHandler = AddressOf Me.cmdUnTag_Click

        ' The first argument of each CMenuItem below is an index into this image list.
        gsmnustyle3.CMenuItem.SetImageList = Me.imgList_Icons

        ' Clearing first stops repeated calls from appending duplicate entries.
        Me.cntxtMnuGrid.MenuItems.Clear()

        With Me.cntxtMnuGrid.MenuItems

            ' The order of these Add calls fixes the indices that Save disables, so Tag must stay
            ' at 0 and Un-Tag at 1.
            .Add(New gsmnustyle3.CMenuItem(3, "&Tag     ", cmdTagHandler, Shortcut.CtrlT, False))
            .Add(New gsmnustyle3.CMenuItem(2, "&Un-Tag   ", cmdUnTagHandler, Shortcut.CtrlShiftT, True))
            .Add(New gsmnustyle3.CMenuItem(1, "&Add Item  ", menuHandler, Shortcut.CtrlA, False))
            .Add(New gsmnustyle3.CMenuItem(4, "&Remove Item  ", mnuRemoveItemHandler, Shortcut.CtrlR, False))



        End With
    End Sub

#End Region

#Region "Control Events"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click, cmdCancel2.Click
        Closeform()
    End Sub

    Private Sub cmdAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem.Click
        AddItems()
    End Sub

    Private Sub cmdAddItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem2.Click
        AddItems()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


    Private Sub mnuAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddItem.Click
        AddItems()
    End Sub

    Private Sub mnuRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveItem.Click
        If lstviewReservations.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed, even when several rows are selected.
            lstviewReservations.SelectedItems(0).Remove()
        End If
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        WaitCursor()
        Try
            Dim frmSearch As New frmFindCustomer
            ' The form closes before the customer search opens. Reserving again starts from
            ' customer selection, not from this list.
            Me.Close()
            frmSearch.TransType = "NewReservation"
            frmSearch.MdiParent = MainForm
            frmSearch.Show()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTag.Click
        WaitCursor()
        Try
            Dim x As Integer
            'Check an item was selected
            If lstviewReservations.SelectedItems.Count = 0 Then
                ' With no selection, a balloon is shown on the list and nothing changes.
                BallonError("Video Junky: Reservations", "Please select a rental to tag", lstviewReservations)
                Exit Sub
            End If

            For x = 0 To (lstviewReservations.SelectedItems.Count - 1)
                ' Every selected row is marked, and Save reads this column to set the TAGGED
                ' field.
                lstviewReservations.SelectedItems(x).SubItems(5).Text = "YES"
            Next

        Catch myexception As Exception
            AppErrors(myexception.Message, myexception.Source.ToString, "Tagging Reservation", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdUnTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnTag.Click
        WaitCursor()
        Try
            Dim x As Integer
            'Check an item was selected
            If lstviewReservations.SelectedItems.Count = 0 Then
                BallonError("Video Junky: Reservations", "Please select a rental to tag", lstviewReservations)
                Exit Sub
            End If

            For x = 0 To (lstviewReservations.SelectedItems.Count - 1)
                ' The same column is set to "NO". Save treats this, like any text other than
                ' "YES", as untagged.
                lstviewReservations.SelectedItems(x).SubItems(5).Text = "NO"
            Next

        Catch myexception As Exception
            AppErrors(myexception.Message, myexception.Source.ToString, "Un-Tagging Reservation", Me.Name.ToString)
        End Try
    End Sub

#End Region
End Class
