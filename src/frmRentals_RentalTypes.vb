' Maintains the list of rental item types, which are stored as rows of VJ_LIST_LOOKUPS with Type
' 'Rental_Item_Type'. On load the form applies its style and optional colour scheme, then reads
' the stored rows into the list view. Add and Delete change only the list view in memory, and
' nothing reaches the database until Save. Save replaces every stored row of that type inside one
' transaction on the shared connection VJDBConn, then disables the delete and save buttons, the
' list view and grpRentalTypes.
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class frmRentals_RentalTypes
    ''' <summary>
    ''' Styling runs before the data load, and LoadRentalTypes fills the list view that Save later
    ''' writes back.
    ''' </summary>
    Private Sub frmRentals_RentalTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        LoadRentalTypes()
    End Sub
    Private Sub frmRentals_RentalTypes_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

    End Sub
#Region "Colour Schemes"
    ''' <summary>
    ''' Settings are read from Video_Junky.config in the startup folder, and nothing changes unless
    ''' EnableColourScheme equals "TRUE".
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objConfigSettings As New clsConfigSettingClass
            Dim ctlItem As Control
            ' Update the document name to looked for
            objConfigSettings.DocumentName = Application.StartupPath & _
            "\Video_Junky.config"

            If objConfigSettings.MyGet("EnableColourScheme") = "TRUE" Then

                ' Toolbar Colour
                If objConfigSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ToolbarColour is parsed as an HTML colour string, such as "#336699" or a
                    ' named colour.
                    CommandBar1.BackColor = ColorTranslator.FromHtml(objConfigSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Font Colour
                For Each ctlItem In BlendPanel1.Controls
                    ' Only direct children of BlendPanel1 get FontColour. Controls nested inside
                    ' those children keep their colour.
                    ctlItem.ForeColor = System.Drawing.ColorTranslator.FromHtml(objConfigSettings.MyGet("FontColour"))
                Next

                'Background colour
                Dim strBlendDir As String
                strBlendDir = objConfigSettings.MyGet("BlendDir")

                ' Any BlendDir other than these four names leaves the panel's current blend in
                ' place.
                If strBlendDir = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objConfigSettings.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigSettings.MyGet("EndColour")))
                ElseIf strBlendDir = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objConfigSettings.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigSettings.MyGet("EndColour")))
                ElseIf strBlendDir = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objConfigSettings.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigSettings.MyGet("EndColour")))
                ElseIf strBlendDir = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objConfigSettings.MyGet("StartColour")), ColorTranslator.FromHtml(objConfigSettings.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Any exception, such as an unparsable colour value, stops the scheme part-way.
            ' Settings applied before it stay in effect.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try


    End Sub
#End Region
    Private Sub LoadRentalTypes()
        WaitCursor()
        Try


            Dim strSQL As String
            Dim adRentalTypes As OleDbDataAdapter
            Dim dsRentalTypes As DataSet
            Dim intCount As Integer
            ' Every column is selected, but only ListItem is read below.
            strSQL = "SELECT * FROM VJ_LIST_LOOKUPS WHERE Type = 'Rental_Item_Type'"
            adRentalTypes = New OleDbDataAdapter(strSQL, VJDBConn)
            dsRentalTypes = New DataSet
            adRentalTypes.Fill(dsRentalTypes)

            ' When no rows come back, the list view is not cleared, so anything it already holds
            ' remains.
            If dsRentalTypes.Tables(0).Rows.Count > 0 Then
                lstviewRentalTypes.Items.Clear()
                For intCount = 0 To dsRentalTypes.Tables(0).Rows.Count - 1
                    lstviewRentalTypes.Items.Add(dsRentalTypes.Tables(0).Rows(intCount).Item("ListItem"))
                Next
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Rental Types", Me.Name.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the list view back to the table by deleting all stored rental types and inserting
    ''' each item's text in list order.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Dim trnSQL As OleDbTransaction = Nothing
        Try
            ' With an empty list nothing is deleted or written, so removing every item and saving
            ' leaves the stored rows unchanged.
            If lstviewRentalTypes.Items.Count > 0 Then
                Dim intCount As Integer
                Dim strSQL As String
                Dim cmdSQL As OleDbCommand
                Dim intRecordsAffected As Int16

                ' Delete all previous items

                strSQL = "DELETE FROM VJ_LIST_LOOKUPS WHERE Type = 'Rental_Item_Type'"
                ' The delete and all the inserts share this transaction. A failure part-way is
                ' rolled back in the Catch, restoring the previous set instead of leaving the
                ' table emptied.
                trnSQL = VJDBConn.BeginTransaction()
                cmdSQL = New OleDbCommand(strSQL, VJDBConn, trnSQL)
                intRecordsAffected = cmdSQL.ExecuteNonQuery

                ' Insert the list of rental types
                For intCount = 0 To lstviewRentalTypes.Items.Count - 1
                    strSQL = "INSERT INTO VJ_LIST_LOOKUPS (Type, ListItem) VALUES ('Rental_Item_Type', ?)"
                    cmdSQL = New OleDbCommand(strSQL, VJDBConn, trnSQL)
                    ' OleDb parameters are positional, so the name "?" is not matched. The value
                    ' simply fills the single placeholder.
                    cmdSQL.Parameters.AddWithValue("?", lstviewRentalTypes.Items.Item(intCount).Text)
                    intRecordsAffected = cmdSQL.ExecuteNonQuery
                Next
                trnSQL.Commit()
                ' Clearing the reference keeps the Catch from calling Rollback on an already
                ' committed transaction if a later line throws.
                trnSQL = Nothing

                cmdDelete.Enabled = False
                cmdSave.Enabled = False
                lstviewRentalTypes.Enabled = False
                grpRentalTypes.Enabled = False
            End If
        Catch ex As Exception
            If trnSQL IsNot Nothing Then trnSQL.Rollback()
            AppErrors(ex.Message, ex.Source.ToString, "Saving Rental Types", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        WaitCursor()
        Try
            Dim i As Integer
            For i = 0 To lstviewRentalTypes.Items.Count - 1
                ' The comparison is on exact text. For example, if "DVD" is listed and "DVD" is
                ' typed, the box is cleared and the handler exits without adding and without
                ' refocusing the box.
                If lstviewRentalTypes.Items.Item(i).Text = tbxRentalType.Text Then
                    MessageBox.Show("This item is already added!", "Video Junky: Adding Rental Type", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tbxRentalType.Text = ""
                    Exit Sub
                End If
            Next
            ' Empty text is skipped, but text made only of spaces is added.
            If tbxRentalType.Text <> "" Then
                lstviewRentalTypes.Items.Add(tbxRentalType.Text)
                tbxRentalType.Text = ""
            End If
            tbxRentalType.Focus()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Rental Types", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Unsaved additions or removals are discarded on close, because the Closing handler is
        ' empty.
        Me.Close()
    End Sub
    Private Sub cmdDelete_Click() Handles cmdDelete.Click
        WaitCursor()
        Try
            If lstviewRentalTypes.SelectedItems.Count = 0 Then
                MessageBox.Show("Please select an item to remove", "Video Junky: Removing rental type")
                Exit Sub
            End If
            Dim DlgResult As DialogResult
            ' Only Yes removes anything, while No and Cancel both leave the list as it is. Removal
            ' affects only the list view until Save is pressed.
            DlgResult = MessageBox.Show("Are you sure you want to remove this item?", "Video Junky: Removing Rental Items", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If DlgResult = DialogResult.Yes Then
                Dim intCount As Integer
                For intCount = 0 To lstviewRentalTypes.SelectedItems.Count - 1
                    lstviewRentalTypes.SelectedItems.Item(intCount).Remove()
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Deleting Rental Types", Me.Name.ToString)
        End Try
    End Sub


End Class
