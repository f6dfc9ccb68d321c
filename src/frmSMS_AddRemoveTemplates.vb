' Loads SMS templates (name and message) from VJ_SMS_TEMPLATES into a list view, lets the user
' add, remove and edit them in memory, and writes the whole list back on save. Editing goes
' through LineNo. Selecting a row records its index and copies its text into the two text boxes,
' and the TextChanged handlers copy edits back into that row. Save replaces the table's contents
' inside one transaction: it deletes every row, then inserts each list item in list order. Colours
' come from the config file on load, before the templates are read.
Option Strict On
Option Explicit On 

Imports System.Data.OleDb
Public Class frmSMS_AddRemoveTemplates
    Inherits System.Windows.Forms.Form

    Dim tempval As Double
    ''' <summary>
    ''' Index of the list row being edited. At -1 the TextChanged handlers write nothing back.
    ''' </summary>
    Private LineNo As Integer = -1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmSMS_AddRemoveTemplates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        Call SetColourScheme()
        Call LoadTemplates()
    End Sub
    Private Sub frmSMS_AddRemoveTemplates_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    Friend Sub SetColourScheme()
        Try
            Dim clsConfig As New clsConfigSettingClass

            clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The setting must read exactly "TRUE" to turn on the colour scheme, so any other text
            ' leaves the form's default colours.
            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then

                If clsConfig.MyGet("CustomerToolBar") = "TRUE" Then

                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                Dim ctrl As System.Windows.Forms.Control

                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them keep their own.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("FontColour"))
                Next

                ' Any BlendDir value other than these four leaves the panel's blend unchanged.
                Select Case clsConfig.MyGet("BlendDir")

                    Case "Horizontal"

                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                End Select

                Me.Refresh()

            End If
        Catch ex As Exception

            ' Any failure here, such as a colour string FromHtml cannot parse, ends the styling
            ' part way, so settings applied before it stay in place.
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try
    End Sub
    Private Sub LoadTemplates()

        '--------------------------------------------------------------
        'LOAD THE TEMPLATES FROM THE DATABASE
        '--------------------------------------------------------------
        Call WaitCursor()

        Try

            Dim GetData As OleDbDataAdapter
            Dim GSData As DataSet
            Dim SQL As String
            Dim i As Integer

            ' The list is cleared first so that calling this again does not duplicate rows.
            lstViewSMSTemplates.Items.Clear()

            SQL = "SELECT * FROM VJ_SMS_TEMPLATES"

            GetData = New OleDbDataAdapter(SQL, VJDBConn)
            GSData = New DataSet

            GetData.Fill(GSData)

            If GSData.Tables(0).Rows.Count > 0 Then

                ' Item(i) addresses the row just added because the list was emptied and rows are
                ' added in the same order as the data rows.
                For i = 0 To GSData.Tables(0).Rows.Count - 1

                    lstViewSMSTemplates.Items.Add(NullHelper(GSData.Tables(0).Rows(i).Item("TEMPLATE_NAME")))
                    lstViewSMSTemplates.Items.Item(i).SubItems.Add(NullHelper(GSData.Tables(0).Rows(i).Item("TEMPLATE_MESSAGE")))
                    lstViewSMSTemplates.Items.Item(i).ImageIndex = 0

                Next
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Templates", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try

    End Sub
    Private Sub Save()
        Call WaitCursor()
        Try
            ' With an empty list nothing happens at all, so removing every template and saving
            ' leaves the database rows untouched.
            If lstViewSMSTemplates.Items.Count > 0 Then
                Dim OleDbTrans As OleDbTransaction
                ' One transaction covers the delete and all inserts, so they either all commit or
                ' all roll back.
                OleDbTrans = VJDBConn.BeginTransaction()

                Dim Cmd As OleDbCommand
                Dim Result As Short
                Dim strSQL As String
                Dim i As Integer

                Try
                    ' The table is rebuilt entirely from the list, which makes the list view the
                    ' only source for what gets stored.
                    strSQL = "DELETE FROM VJ_SMS_TEMPLATES"
                    Cmd = New OleDbCommand(strSQL, VJDBConn)
                    Cmd.Transaction = OleDbTrans

                    Result = CShort(Cmd.ExecuteNonQuery)


                    For i = 0 To Me.lstViewSMSTemplates.Items.Count - 1
                        ' OleDb binds "?" placeholders by position, so the parameter names are
                        ' ignored and the order of the AddWithValue calls must match the column
                        ' order.
                        strSQL = "INSERT INTO VJ_SMS_TEMPLATES (TEMPLATE_NAME, TEMPLATE_MESSAGE) VALUES (?, ?)"
                        Cmd = New OleDbCommand(strSQL, VJDBConn)
                        Cmd.Transaction = OleDbTrans
                        Cmd.Parameters.AddWithValue("@TEMPLATE_NAME", Me.lstViewSMSTemplates.Items.Item(i).Text)
                        ' SubItems(1) is the message column added by LoadTemplates and
                        ' cmdAdd_Click, and SubItems(0) is the item text itself.
                        Cmd.Parameters.AddWithValue("@TEMPLATE_MESSAGE", Me.lstViewSMSTemplates.Items.Item(i).SubItems.Item(1).Text)

                        Result = CShort(Cmd.ExecuteNonQuery)

                    Next

                    OleDbTrans.Commit()

                    ' After a successful commit, editing controls are disabled, so further changes
                    ' need the form reopened.
                    Me.cmdRemove.Enabled = False
                    Me.cmdSave.Enabled = False
                    lstViewSMSTemplates.Enabled = False
                    grpEditTemplate.Enabled = False

                Catch ex As Exception

                    ' Rolling back restores the deleted rows if any insert fails part way through
                    ' the list.
                    OleDbTrans.Rollback()
                    Call AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving Contract Payment", Me.Name.ToString)

                End Try
            End If

        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Adding a templates", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdAdd_Click() Handles cmdAdd.Click
        Call WaitCursor()
        Try
            ' The row is added straight from the text boxes, with no check for empty or repeated
            ' names, so duplicates are saved as separate rows.
            Me.lstViewSMSTemplates.Items.Add(tbxName.Text)
            Me.lstViewSMSTemplates.Items.Item(Me.lstViewSMSTemplates.Items.Count - 1).SubItems.Add(Me.tbxMessage.Text)
            Me.lstViewSMSTemplates.Items.Item(Me.lstViewSMSTemplates.Items.Count - 1).ImageIndex = 0
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Adding a templates", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
    Private Sub cmdRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Call WaitCursor()
        Try

            If lstViewSMSTemplates.SelectedItems.Count > 0 Then
                ' Only the first selected row is removed, and only from the list; the table
                ' changes on the next Save.
                lstViewSMSTemplates.SelectedItems.Item(0).Remove()
            Else
                MessageBox.Show("Please select a template to remove.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Adding a templates", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    Private Sub lstViewSMSTemplates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewSMSTemplates.SelectedIndexChanged
        Try
            If Me.lstViewSMSTemplates.SelectedItems.Count > 0 Then
                Me.LineNo = -1
                ' LineNo is set before the text boxes are filled, so the TextChanged events those
                ' assignments raise write the same values back into the selected row. For example,
                ' selecting row 2 sets LineNo to 2, and its name is copied into tbxName and then
                ' back into row 2.
                Me.LineNo = Me.lstViewSMSTemplates.SelectedIndices(0)

                Me.tbxName.Text = Me.lstViewSMSTemplates.SelectedItems.Item(0).Text
                Me.tbxMessage.Text = Me.lstViewSMSTemplates.SelectedItems.Item(0).SubItems(1).Text

                Me.LineNo = Me.lstViewSMSTemplates.SelectedItems.Item(0).Index

            Else
                Me.LineNo = -1
            End If
        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source.ToString, "Changing Template Values", Me.Name.ToString)
        End Try

    End Sub

    Private Sub tbxMessage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxMessage.TextChanged
        ' An empty message is not written back. Typing edits the row one keystroke at a time, so
        ' backspacing "Hi" writes "H" and then skips "", leaving the row holding "H".
        If Me.LineNo >= 0 Then
            If Me.tbxMessage.Text <> "" Then
                Me.lstViewSMSTemplates.Items.Item(Me.LineNo).SubItems(1).Text = Me.tbxMessage.Text
            End If
        End If
    End Sub

    Private Sub tbxName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
        ' This works like the message handler. An emptied name box leaves the row with the last
        ' non-empty text it had, such as the first character of the old name.
        If Me.LineNo >= 0 Then
            If Me.tbxName.Text <> "" Then
                Me.lstViewSMSTemplates.Items.Item(Me.LineNo).Text = Me.tbxName.Text
            End If
        End If
    End Sub
End Class
