' Looks up a single rental item by the tag number typed into tbxtagno and reports what it finds.
' The Find button runs a parameterised query through the shared VJDBConn connection. On a match,
' the first returned row's details appear in a message box and the text box is cleared; on no
' match, an error balloon is anchored to the text box. Separately, SetColourScheme restyles the
' form from settings in Video_Junky.config, both when the form loads and each time it is
' activated.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.ComponentModel
Public Class frmRentals_TagLookup

#Region "Form Events"

    ''' <summary>
    ''' Applies the general style first, then the configured colours, so the colour settings
    ''' override whatever StyleXP sets.
    ''' </summary>
    Private Sub frmRentals_TagLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Do Style
        StyleXP(Me)
        'Do Colour Scheme
        SetColourScheme()
    End Sub

    Private Sub frmfrmRentals_TagLookup_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

    End Sub

    ''' <summary>
    ''' The config file is re-read on every activation, so colour settings changed in the file take
    ''' effect the next time this form regains focus.
    ''' </summary>
    Private Sub frmfrmRentals_TagLookup_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        SetColourScheme()
    End Sub

#End Region

#Region "Routines & Subs"

    ''' <summary>
    ''' Reads each setting by key from the config file next to the executable. Nothing changes
    ''' unless EnableColourScheme is exactly "TRUE". Any exception goes to AppErrors instead of
    ''' propagating, so a failure partway through leaves the earlier changes in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim clsConfigSetting As clsConfigSettingClass

        Try
            'Create a new instance of the class
            clsConfigSetting = New clsConfigSettingClass
            'Get Path to XML File
            clsConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If clsConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then
                'We are allowed to change colours of controls.
                'Now do check for whether to start this form with different ToolBar colour
                'and if we are then set it.
                If clsConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' FromHtml accepts values such as "#336699" or a named colour. An unparsable
                    ' value throws, which skips the font and blend steps below.
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                'Set Font Colour for all Controls
                Dim Ctrl As System.Windows.Forms.Control
                ' Only the panel's direct children are recoloured; controls nested inside child
                ' containers keep their own ForeColor.
                For Each Ctrl In BlendPanel1.Controls
                    Ctrl.ForeColor = ColorTranslator.FromHtml(clsConfigSetting.MyGet("FontColour"))
                Next
                'Set BackGround Colours for Panels.
                'Get the background blend from config file
                Dim BlendDir As String
                BlendDir = clsConfigSetting.MyGet("BlendDir")
                ' A BlendDir value matching none of the four names, including an empty one, leaves
                ' the panel's existing blend untouched.
                If BlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))
                ElseIf BlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))
                ElseIf BlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))
                ElseIf BlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), _
                    ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))
                End If
                ' Repaints so the new blend and font colours show immediately rather than on the
                ' next natural redraw.
                Me.Refresh()
            Else
                'We are not allowed to change the colour of the controls
                'Ignore Colour Scheming
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "Controls Events"

    ''' <summary>
    ''' Runs the tag query and shows either the item's details or a not-found balloon. Database and
    ''' conversion errors are reported through AppErrors, leaving the typed tag in place.
    ''' </summary>
    Private Sub Find()
        Dim DataAdaptor As OleDb.OleDbDataAdapter
        Dim DataSet As DataSet
        Dim SQLString As String
        Dim CategoryString As String
        Dim ItemType As String
        Dim ItemRef As String
        Dim ItemID As String
        Dim ItemStatus As String
        Dim ItemRentalStatus As String
        Dim ItemTitle As String
        Dim ItemGenre As String


        Try

            ' Both joins are inner joins, so an item whose header or category row is missing is
            ' reported as not found even though its tag exists.
            SQLString = "SELECT VJ_RENTAL_ITEMS.ITEM_REF, " & _
                        "VJ_RENTAL_ITEMS.ITEM_ID, " & _
                        "VJ_RENTAL_ITEMS.TITLE, " & _
                        "VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
                        "VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                        "VJ_RENTAL_ITEMS.ITEM_STATUS, " & _
                        "VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
                        "VJ_RENTAL_ITEM_HEADER.GENRE  " & _
                        "FROM (VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID  " & _
                        "WHERE ( VJ_RENTAL_ITEMS.ITEM_REF = ? )"


            DataAdaptor = New OleDbDataAdapter(SQLString, VJDBConn)
            ' OleDb binds parameters by position to the "?" markers, so the "@ITEM_REF" name is
            ' only a label. The tag is sent exactly as typed, while the message box shows it
            ' upper-cased.
            DataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_REF", tbxtagno.Text)
            DataSet = New DataSet
            DataAdaptor.Fill(DataSet)

            ' If several items share the same tag, only the first row returned is shown.
            If DataSet.Tables(0).Rows.Count > 0 Then
                'We have enough rows, lets find the item
                'firstly get the category 
                ItemID = NullHelper(DataSet.Tables(0).Rows(0).Item("ITEM_ID"))
                ItemTitle = NullHelper(DataSet.Tables(0).Rows(0).Item("TITLE"))
                ItemType = NullHelper(DataSet.Tables(0).Rows(0).Item("ITEM_TYPE"))
                CategoryString = NullHelper(DataSet.Tables(0).Rows(0).Item("RENTL_CATEGORY"))
                ' The status flag is turned into "Active" or "In-Active" text. Unlike the other
                ' columns, it is not passed through NullHelper.
                If DataSet.Tables(0).Rows(0).Item("ITEM_STATUS") = True Then
                    ItemStatus = "Active"
                Else
                    ItemStatus = "In-Active"
                End If
                ItemRentalStatus = NullHelper(DataSet.Tables(0).Rows(0).Item("ITEM_RENTL_STATUS"))
                ItemGenre = NullHelper(DataSet.Tables(0).Rows(0).Item("GENRE"))

                'ok, we have all we need so lets show it.
                MessageBox.Show("A Rental Item has been Found!" & vbCrLf & vbCrLf & _
                                "Title: " & ItemTitle & vbCrLf & "Tag Number: " & UCase(tbxtagno.Text) & vbCrLf & _
                                "Item Number: " & ItemID & vbCrLf & _
                                "Type: " & ItemType & vbCrLf & "Genre: " & ItemGenre & vbCrLf & _
                                "Category: " & CategoryString & vbCrLf & "Status: " & ItemStatus & vbCrLf & _
                                "Rental Status: " & ItemRentalStatus, _
                                "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The box is cleared only after a successful lookup, ready for the next tag. On a
                ' miss, the text stays so the user can correct it.
                tbxtagno.Text = ""
            Else
                'Nothing found, display error bubble.
                BallonError("Video Junky: Rental Search", "Cannot find rental with tag: " & tbxtagno.Text, tbxtagno)
            End If
        Catch ex As Exception
            ' Reports the failure with this form's name and the action being performed, then
            ' returns without showing any result.
            AppErrors(ex.Message, ex.Source.ToString, "Searching for Rental by Tag", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler omits the usual sender and e parameters; VB's relaxed delegate binding still
    ''' allows it to handle the Click event.
    ''' </summary>
    Private Sub cmdFind_Click() Handles cmdFind.Click
        Find()
    End Sub


#End Region

End Class
