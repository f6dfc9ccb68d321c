#Region "Form Description"
' Project          : Video Junky
' Form Name        : frmRental_Categories_ViewEdit
' File Name        : frmRental_Category_ViewEdit.vb
' Date Created     : 05/06/2005
' Purpose          :
' This form allows for the editing of Rental Categories - deletion and the edition of these categories.

#End Region

''' <summary>
''' Lists every rental category row in a list view, lets the user edit the selected row through text
''' boxes and time pickers, and writes the rows back or deletes one. Selecting a row copies its
''' columns into the edit controls and then sets LineNo to that row's index. While LineNo is zero or
''' more, each control's change handler writes its value straight back into that row's sub-item. The
''' list view is therefore the only store of pending edits. Save reads every row back out of it, and
''' Delete reloads the list after removing a row.
''' </summary>
Public Class frmRental_Categories_ViewEdit

 Public Sub New()
  MyBase.New()

  'This call is required by the Windows Form Designer.
  InitializeComponent()
 End Sub

#Region "Form Load and Close Code"
 ''' <summary>
 ''' Shared by both currency boxes. Enter stores the box's numeric value here before clearing it,
 ''' and Leave puts it back if the box is left empty or non-numeric. Example: the cost box holds 5,
 ''' the user clears it and types "abc", and on leaving the box shows "5" again.
 ''' </summary>
 Private tempval As Double
 ''' <summary>
 ''' -1 means no list row is bound to the edit controls, so every change handler skips writing back.
 ''' </summary>
 Dim LineNo As Integer = -1
 ''' <summary>
 ''' The list is loaded and the defaults set while LineNo is still -1, so the TextChanged and
 ''' ValueChanged events raised by these assignments do not touch any row.
 ''' </summary>
 Private Sub frmRental_Categories_ViewEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
  StyleXP(Me)

  SetColourScheme()

  Call LoadRentalCategories()

  tbxRentalCost.Text = FormatCurrency(0)
  tbxLateFee.Text = FormatCurrency(0)
  ' The defaults are noon for the late time and 18:00 for the cut-off, both on today's date.
  dtpLateTime.Value = Today.AddHours(12)
  dtpCutOffTime.Value = Today.AddHours(18)
 End Sub

 Private Sub frmRental_Categories_ViewEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
 End Sub

#End Region

#Region "Set Colour Scheme and Load Data Code"

 'Set the Colour Scheme
 Friend Sub SetColourScheme()
  Try
   ' Settings come from Video_Junky.config in the startup folder. Nothing is restyled unless
   ' EnableColourScheme is exactly "TRUE", because the comparison is case-sensitive.
   Dim gsRentalItemsConfig As New clsConfigSettingClass

   ' Call the Config File and prepare to read the values
   gsRentalItemsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

   ' First we will Read the Enable Colour Scheme Value
   If gsRentalItemsConfig.MyGet("EnableColourScheme") = "TRUE" Then

    ' First subroutine to run is to set the Tool Bar
    If gsRentalItemsConfig.MyGet("CustomerToolBar") = "TRUE" Then

     ' The custom toolbar colour applies only when CustomerToolBar is also "TRUE"; otherwise the
     ' custom background is switched off.
     CommandBar1.CustomBackground = True
     CommandBar1.EnableCustomize = True
     ' Set the Tool Bar section to the correct colours as per the Config file.

     CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("ToolbarColour"))

    Else
     CommandBar1.CustomBackground = False
    End If

    ' Second, set the Font Colour aof the labels on screen
    Dim Ctrl As Control
    ' Only direct children of BlendPanel1 get the font colour; controls nested inside them keep
    ' their own.
    For Each Ctrl In Me.BlendPanel1.Controls
     Ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("FontColour"))

    Next


    ' Third and last, Set the Background colour for the form
    Dim blendMethod As String
    ' Get the blending method from the properties file
    blendMethod = gsRentalItemsConfig.MyGet("BlendDir")
    ' A BlendDir value other than the four names leaves the panel's current blend unchanged.
    Select Case blendMethod
     Case "Horizontal"
      Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("EndColour")))
     Case "Vertical"
      Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("EndColour")))
     Case "ForwardDiagonal"
      Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("EndColour")))
     Case "BackwardDiagonal"
      Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(gsRentalItemsConfig.MyGet("EndColour")))
    End Select
    Me.Refresh()
   End If

  Catch ex As Exception
   ' A bad colour string or missing setting ends the method here, so any later styling steps are
   ' skipped.
   Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
  End Try
 End Sub

 'Load the sub items
 Friend Sub LoadRentalCategories()
  WaitCursor()
  Try
   'First clear out the entries on the listview
   lstviewRentalCategories.Items.Clear()

   Dim sqlCategoryLoader As String
   Dim sqlCategoryAdapter As OleDb.OleDbDataAdapter
   Dim dsCategories As DataSet
   Dim x As Integer

   'SQL Statment to create sub items
   sqlCategoryLoader = "SELECT * FROM VJ_RENTAL_CATEGORIES"

   ' The adapter's Fill opens the shared connection if it is closed and leaves it in its earlier
   ' state afterwards.
   sqlCategoryAdapter = New OleDb.OleDbDataAdapter(sqlCategoryLoader, VJDBConn)
   dsCategories = New DataSet

   'Fill the Data Set
   sqlCategoryAdapter.Fill(dsCategories)

   'Load the Data set Here
   If dsCategories.Tables(0).Rows.Count > 0 Then
    'Load the Rows in the List View
    For x = 0 To dsCategories.Tables(0).Rows.Count - 1
     ' The list is cleared first so that item index x matches data row x. The following Items(x)
     ' lines rely on this.
     Me.lstviewRentalCategories.Items.Add(dsCategories.Tables(0).Rows(x).Item("CATEGORY_ID"))
     ' Sub-item order is fixed and used by every other method: 0 id, 1 name, 2 cost, 3 late fee, 4
     ' late time, 5 cut-off time, 6 description.
     Me.lstviewRentalCategories.Items(x).SubItems.Add(dsCategories.Tables(0).Rows(x).Item("RENTL_CATEGORY"))
     ' Costs are shown as currency text, and Save later turns that text back into numbers with
     ' CDbl.
     Me.lstviewRentalCategories.Items(x).SubItems.Add(FormatCurrency(dsCategories.Tables(0).Rows(x).Item("RENTL_COST")))
     Me.lstviewRentalCategories.Items(x).SubItems.Add(FormatCurrency(dsCategories.Tables(0).Rows(x).Item("LATE_FEE")))
     ' Only hour and minute are kept as "HH:mm" text. The date part of the stored value is
     ' dropped.
     Me.lstviewRentalCategories.Items(x).SubItems.Add(Format(dsCategories.Tables(0).Rows(x).Item("LATE_TIME"), "HH:mm"))
     Me.lstviewRentalCategories.Items(x).SubItems.Add(Format(dsCategories.Tables(0).Rows(x).Item("RETURN_CUTOFF_TIME"), "HH:mm"))
     Me.lstviewRentalCategories.Items(x).SubItems.Add(dsCategories.Tables(0).Rows(x).Item("CATEGORY_DESC"))
    Next
   End If

  Catch ex As Exception
   ' An error while filling the rows leaves any rows already added in the list.
   Call AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Catgories", Me.Name.ToString)
  End Try
 End Sub
#End Region

#Region "Save and Delete Code"

 'Save the Changes
 Private Sub Save()
  WaitCursor()
  Try
   ' An empty list saves nothing and leaves the Save button and edit group as they were.
   If Me.lstviewRentalCategories.Items.Count > 0 Then
    Dim sqlRentalSave As String
    Dim sqlRentalSaveComm As OleDb.OleDbCommand
    Dim intResult As Short
    Dim x As Integer

    ' Every row is written back whether or not it was edited, one UPDATE per row.
    For x = 0 To Me.lstviewRentalCategories.Items.Count - 1
     sqlRentalSave = "UPDATE VJ_RENTAL_CATEGORIES SET RENTL_CATEGORY = ?" & _
     ",  RENTL_COST = ?" & _
     ", LATE_FEE = ?" & _
     ",  LATE_TIME = ?" & _
     " , RETURN_CUTOFF_TIME = ?" & _
     ",  CATEGORY_DESC = ?" & _
     "  WHERE CATEGORY_ID = ?"


     ' OleDb parameters are matched by position, not by name, so the AddWithValue calls must
     ' follow the order of the question marks.
     sqlRentalSaveComm = New OleDb.OleDbCommand(sqlRentalSave, VJDBConn)
     sqlRentalSaveComm.Parameters.AddWithValue("RENTL_CATEGORY", Me.lstviewRentalCategories.Items(x).SubItems(1).Text)
     ' The currency text is parsed under the current culture, so "$2.50" becomes 2.5 where the
     ' dollar is the local currency.
     sqlRentalSaveComm.Parameters.AddWithValue("RENTL_COST", CDbl(Me.lstviewRentalCategories.Items(x).SubItems(2).Text))
     sqlRentalSaveComm.Parameters.AddWithValue("LATE_FEE", CDbl(Me.lstviewRentalCategories.Items(x).SubItems(3).Text))
     ' Both times go to the database as their "HH:mm" text.
     sqlRentalSaveComm.Parameters.AddWithValue("LATE_TIME", Me.lstviewRentalCategories.Items(x).SubItems(4).Text)
     sqlRentalSaveComm.Parameters.AddWithValue("RETURN_CUTOFF_TIME", Me.lstviewRentalCategories.Items(x).SubItems(5).Text)
     sqlRentalSaveComm.Parameters.AddWithValue("CATEGORY_DESC", Me.lstviewRentalCategories.Items(x).SubItems(6).Text)
     ' The row's key is the category id held as the item's own text in column 0.
     sqlRentalSaveComm.Parameters.AddWithValue("CATEGORY_ID", CInt(Me.lstviewRentalCategories.Items(x).Text))
     intResult = sqlRentalSaveComm.ExecuteNonQuery()
    Next

    ' These lines are reached only after every row's update has run. An exception partway through
    ' leaves earlier rows already saved and the controls still enabled.
    Me.cmdSave.Enabled = False
    ' Disable the Category boxes.
    Me.grpEditDetails.Enabled = False
   End If
  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Saving Rental Categories", Me.Name.ToString)
  End Try
 End Sub

 'Delete the Category
 Private Sub DeleteCategory()
  WaitCursor()
  Try
   ' Only the first selected item is acted on. With nothing selected, the method does nothing.
   If Me.lstviewRentalCategories.SelectedItems.Count > 0 Then
    ' Counts the rental item header rows that still use this category. Any count above zero blocks
    ' the delete.
    Dim sqlRentalExistComm As New OleDb.OleDbCommand("SELECT Count(CATEGORY_ID) FROM VJ_RENTAL_ITEM_HEADER WHERE CATEGORY_ID = ?", VJDBConn)
    Dim intResult As Integer

    sqlRentalExistComm.Parameters.AddWithValue("CATEGORY_ID", CInt(Me.lstviewRentalCategories.SelectedItems(0).Text))
    ' ExecuteScalar returns an Object, which is converted to Integer on assignment.
    intResult = sqlRentalExistComm.ExecuteScalar

    If intResult > 0 Then
     MessageBox.Show("You cannot delete this category. There are still rental items on this category." & vbNewLine & _
                  "Please make sure that there are no rental items on this category.", "Video Junky: Deleting Rental Category", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Else
     ' Only Yes deletes; No and Cancel both leave the category in place.
     Dim result As DialogResult = MessageBox.Show("You are attempting to delete this contract plan from the database." & vbNewLine & _
                 "Are you sure you want to delete this Plan?", "Video Junky: Deleting Contract Plan", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
     If result = DialogResult.Yes Then
      ' First declare the variables used for the next sections of code
      Dim Command As OleDb.OleDbCommand
      Dim sqlCommand As String
      Dim RowCount As Short

      ' declare the variable that executes the statment depending on the change
      sqlCommand = "DELETE FROM VJ_RENTAL_CATEGORIES WHERE CATEGORY_ID = ?"
      Command = New OleDb.OleDbCommand(sqlCommand, VJDBConn)
      Command.Parameters.AddWithValue("CATEGORY_ID", CInt(Me.lstviewRentalCategories.SelectedItems(0).Text))

      ' Get the number of efected rows for checking the values
      RowCount = Command.ExecuteNonQuery()
      ' Reloading rebuilds the list from the table, so the deleted row disappears and the indexes
      ' are renumbered.
      Call LoadRentalCategories()
     End If
    End If


   End If


  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Deleting Rental Catgories", Me.Name.ToString)
  End Try
 End Sub

#End Region

#Region "Command Bar Code"

 Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
  Me.Close()
 End Sub

 Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
  Call Save()
 End Sub

 Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
  Call DeleteCategory()

 End Sub
#End Region

#Region "Textbox Events Code"

 ''' <summary>
 ''' In WinForms, Leave runs before Validating. A value restored by Leave is therefore formatted as
 ''' currency here.
 ''' </summary>
 Private Sub tbxLateFee_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxLateFee.Validating
  Try
   ' Validate that the value entered is correct and that it is currency.
   If IsNumeric(Me.tbxLateFee.Text) Then
    ' if this is numeric - automatically set it as currency.
    Me.tbxLateFee.Text = FormatCurrency(Me.tbxLateFee.Text)
   End If
  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
  End Try
 End Sub

 ''' <summary>
 ''' Clearing the box raises TextChanged with empty text. That text is not numeric, so the bound
 ''' row's late fee is not overwritten.
 ''' </summary>
 Private Sub tbxLateFee_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Enter
  Try
   If IsNumeric(Me.tbxLateFee.Text) Then
    tempval = CDbl(Me.tbxLateFee.Text)
   End If
   Me.tbxLateFee.Text = ""

  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
  End Try
 End Sub
 Private Sub tbxLateFee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxLateFee.Leave
  Try
   ' Empty or non-numeric text is replaced with the value saved on Enter.
   If Me.tbxLateFee.Text = "" Or Not IsNumeric(Me.tbxLateFee.Text) Then
    Me.tbxLateFee.Text = tempval
   End If

  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Late Fee Value", Me.Name.ToString)
  End Try
 End Sub

 Private Sub tbxRentalCost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxRentalCost.Validating
  Try
   ' Validate that the value entered is correct and that it is currency.
   If IsNumeric(Me.tbxRentalCost.Text) Then
    ' if this is numeric - automatically set it as currency.
    Me.tbxRentalCost.Text = FormatCurrency(Me.tbxRentalCost.Text)
   End If
  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
  End Try
 End Sub

 ''' <summary>
 ''' Works the same way as the late fee Enter handler and shares the same tempval.
 ''' </summary>
 Private Sub tbxRentalCost_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRentalCost.Enter
  Try
   If IsNumeric(Me.tbxRentalCost.Text) Then
    tempval = CDbl(Me.tbxRentalCost.Text)
   End If
   Me.tbxRentalCost.Text = ""
  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
  End Try
 End Sub

 Private Sub tbxRentalCost_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRentalCost.Leave
  Try
   ' Restores the cost saved on Enter when the box is left empty or holds non-numeric text.
   If Me.tbxRentalCost.Text = "" Or Not IsNumeric(Me.tbxRentalCost.Text) Then
    Me.tbxRentalCost.Text = tempval
   End If
  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Validating Rental Value", Me.Name.ToString)
  End Try
 End Sub

 Private Sub lstviewRentalCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewRentalCategories.SelectedIndexChanged
  Try
   If Me.lstviewRentalCategories.SelectedItems.Count > 0 Then
    ' LineNo is reset before the controls are filled, so their change handlers do not write
    ' half-loaded values back into this or the previously bound row.
    LineNo = -1
    Me.tbxName.Text = Me.lstviewRentalCategories.SelectedItems(0).SubItems(1).Text
    ' Column 2 already holds currency text; formatting it again brings it to the box's usual
    ' display.
    Me.tbxRentalCost.Text = FormatCurrency(Me.lstviewRentalCategories.SelectedItems(0).SubItems(2).Text)
    Me.tbxLateFee.Text = FormatCurrency(Me.lstviewRentalCategories.SelectedItems(0).SubItems(3).Text)
    Me.tbxDesc.Text = Me.lstviewRentalCategories.SelectedItems(0).SubItems(6).Text
    ' The time of the stored "HH:mm" text is added to today's date so the picker gets a full date
    ' and time; only the hour and minute are kept.
    Me.dtpLateTime.Value = Today.Add(CDate(Me.lstviewRentalCategories.SelectedItems(0).SubItems(4).Text).TimeOfDay)
    Me.dtpCutOffTime.Value = Today.Add(CDate(Me.lstviewRentalCategories.SelectedItems(0).SubItems(5).Text).TimeOfDay)
    ' Only after every control is filled is the row bound, so edits from this point on flow back
    ' into it.
    LineNo = Me.lstviewRentalCategories.SelectedItems(0).Index
   Else
    LineNo = -1
   End If

  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Changing Category Values", Me.Name.ToString)
  End Try
 End Sub

 ''' <summary>
 ''' Every keystroke in the name box is copied straight into column 1 of the bound row.
 ''' </summary>
 Private Sub tbxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
  If LineNo >= 0 Then
   Me.lstviewRentalCategories.Items(LineNo).SubItems(1).Text = Me.tbxName.Text
  End If
 End Sub

 Private Sub tbxRentalCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxRentalCost.TextChanged
  If LineNo >= 0 Then
   ' Partial or empty text, such as the blank left by Enter, is ignored, so the row keeps its last
   ' numeric cost.
   If IsNumeric(Me.tbxRentalCost.Text) Then
    Me.lstviewRentalCategories.Items(LineNo).SubItems(2).Text = FormatCurrency(Me.tbxRentalCost.Text)
   End If
  End If
 End Sub
 Private Sub tbxLateFee_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxLateFee.TextChanged
  If LineNo >= 0 Then
   ' Works the same way as the cost handler: only numeric text reaches column 3, formatted as
   ' currency.
   If IsNumeric(Me.tbxLateFee.Text) Then
    Me.lstviewRentalCategories.Items(LineNo).SubItems(3).Text = FormatCurrency(Me.tbxLateFee.Text)
   End If
  End If
 End Sub

 Private Sub dtpLateTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpLateTime.ValueChanged
  Try
   If LineNo >= 0 Then
    ' The picker's value is reduced to "HH:mm" text, matching the format Save sends and the
    ' selection handler parses.
    Me.lstviewRentalCategories.Items(LineNo).SubItems(4).Text = Format(Me.dtpLateTime.Value, "HH:mm")
   End If

  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Changing Category Values", Me.Name.ToString)
  End Try
 End Sub

 Private Sub dtpCutOffTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCutOffTime.ValueChanged
  Try
   If LineNo >= 0 Then
    ' The cut-off time is written to column 5 in the same "HH:mm" form.
    Me.lstviewRentalCategories.Items(LineNo).SubItems(5).Text = Format(Me.dtpCutOffTime.Value, "HH:mm")
   End If

  Catch ex As Exception
   Call AppErrors(ex.Message, ex.Source.ToString, "Changing Category Values", Me.Name.ToString)
  End Try
 End Sub

 Private Sub tbxDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxDesc.TextChanged
  ' The description is copied unchanged into column 6, the last sub-item.
  If LineNo >= 0 Then
   Me.lstviewRentalCategories.Items(LineNo).SubItems(6).Text = Me.tbxDesc.Text
  End If
 End Sub
#End Region

End Class
