' Lets the user maintain the product type list, which is stored as rows of VJ_LIST_LOOKUPS whose
' Type is 'ProdType'. On load the form is themed, coloured from settings in Video_Junky.config,
' and filled from the database. Adding and deleting change only the list view in memory. Nothing
' reaches the database until Save replaces every stored ProdType row with the list's current
' contents inside one transaction. Each handler reports its exceptions through AppErrors instead
' of letting them escape.
#Region " Imports Statements "

Imports System.Data.SqlClient
Imports System.Data.OleDb

#End Region

Partial Public Class frmProd_ProductTypes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmProd_ProductTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Theme the Form
        Call StyleXP(Me)

        'Set the Colour Scheme
        SetColourScheme()

        'Call Subroutine that loads the Product Types
        LoadProdTypes()

    End Sub

    Private Sub frmProd_ProductTypes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


    End Sub

    ''' <summary>
    ''' Each setting is read from Video_Junky.config beside the executable, and a flag only counts
    ''' when it equals the exact string "TRUE". With any other value the form keeps its designer
    ''' colours.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim ConfigSetting As New clsConfigSettingClass

            ConfigSetting.DocumentName = Application.StartupPath + "\Video_Junky.config"

            If ConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then

                If ConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then

                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True

                    ' ToolbarColour is an HTML colour string, so a value such as "#FF0000" becomes
                    ' red. A value that cannot be parsed throws, and the Catch logs it and skips
                    ' the rest of the scheme.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(ConfigSetting.MyGet("ToolbarColour"))

                Else

                    Me.CommandBar1.CustomBackground = False

                End If

                Dim objControl As Control

                ' Only the direct children of BlendPanel1 get the font colour. Controls nested
                ' inside those children keep their own colour.
                For Each objControl In Me.BlendPanel1.Controls

                    objControl.ForeColor = ColorTranslator.FromHtml(ConfigSetting.MyGet("FontColour"))

                Next

                ' A BlendDir that matches none of the four names leaves the panel's existing blend
                ' in place.
                Select Case ConfigSetting.MyGet("BlendDir")

                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(ConfigSetting.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSetting.MyGet("EndColour")))

                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(ConfigSetting.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSetting.MyGet("EndColour")))

                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(ConfigSetting.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSetting.MyGet("EndColour")))

                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(ConfigSetting.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSetting.MyGet("EndColour")))

                End Select

                Me.Refresh()

            End If

        Catch ex As Exception

            'Set the Application Errors for the Appliaction
            Call AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the list view from the database once, at load. Any items the user has added but not
    ''' saved are thrown away.
    ''' </summary>
    Private Sub LoadProdTypes()

        ' Wqit Cursor
        Call WaitCursor()

        Try

            Dim strSQL As String
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim i As Integer

            strSQL = "SELECT * FROM VJ_LIST_LOOKUPS " & _
                          "WHERE Type = 'ProdType'"

            da = New OleDbDataAdapter(strSQL, VJDBConn)
            ds = New DataSet
            da.Fill(ds)

            ' The list is cleared only when rows come back. When the table holds no ProdType rows,
            ' whatever the list already holds stays on screen.
            If ds.Tables(0).Rows.Count > 0 Then

                Me.lstviewProdTypes.Items.Clear()

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Only the ListItem column is shown, one list entry per row, in the order the
                    ' query returns them.
                    Me.lstviewProdTypes.Items.Add(ds.Tables(0).Rows(i).Item("ListItem"))
                Next

            End If

        Catch ex As Exception

            ' Set the Application Errors for the Appliaction
            Call AppErrors(ex.Message, ex.Source.ToString, "Loading Product Types", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Saving replaces the stored list rather than merging with it. For a list of 3 items this runs
    ''' 1 DELETE and then 3 INSERTs, all on one transaction.
    ''' </summary>
    Private Sub Save()

        ' Wqit Cursor
        Call WaitCursor()

        Dim Trans As OleDbTransaction = Nothing

        Try

            ' When the list is empty nothing runs, so clearing every item in the form never
            ' removes the stored rows.
            If Me.lstviewProdTypes.Items.Count > 0 Then

                Dim i As Integer
                Dim Cmd As OleDbCommand
                Dim Result As Short
                Dim SQL As String

                ' All existing rows are deleted before the inserts. If an insert fails after this
                ' point, the transaction is rolled back and the stored rows stay as they were.
                SQL = "DELETE FROM VJ_LIST_LOOKUPS " & _
                          "WHERE Type = 'ProdType'"

                Trans = VJDBConn.BeginTransaction()
                Cmd = New OleDbCommand(SQL, VJDBConn)
                Cmd.Transaction = Trans
                Result = Cmd.ExecuteNonQuery

                For i = 0 To Me.lstviewProdTypes.Items.Count - 1

                    SQL = "INSERT INTO VJ_LIST_LOOKUPS" & _
                             " (Type, ListItem)" & _
                               " VALUES" & _
                                " ('ProdType'," & _
                                 "?)"

                    Cmd = New OleDbCommand(SQL, VJDBConn)
                    Cmd.Transaction = Trans
                    ' OleDb binds parameters by position, so this value fills the single ?
                    ' placeholder and its name is not used for matching.
                    Cmd.Parameters.AddWithValue("@ListItem", Me.lstviewProdTypes.Items.Item(i).Text)
                    Result = Cmd.ExecuteNonQuery

                Next

                Trans.Commit()
                ' Clearing the reference after the commit stops the Catch from rolling back a
                ' transaction that has already been committed.
                Trans = Nothing

                'Reset the forms
                Me.cmdDelete.Enabled = False
                Me.cmdSave.Enabled = False
                ' After a successful save the list is locked. Deleting and saving again need these
                ' controls re-enabled elsewhere.
                Me.lstviewProdTypes.Enabled = False

            End If

        Catch ex As Exception

            If Trans IsNot Nothing Then Trans.Rollback()

            'Set the Application Errors for the Appliaction
            Call AppErrors(ex.Message, ex.Source.ToString, "Saving Product Types", Me.Name.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Adds the text box value to the list view only, after checking for an existing entry with
    ''' identical text.
    ''' </summary>
    Private Sub cmdAdd_Click() Handles cmdAdd.Click

        ' Wqit Cursor
        Call WaitCursor()

        Try

            Dim i As Integer

            For i = 0 To Me.lstviewProdTypes.Items.Count - 1

                If Me.lstviewProdTypes.Items(i).Text = Me.tbxProdType.Text Then

                    MessageBox.Show("This item is already added!", "Video Junky: Adding Product Type", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    'Clear the Text Box
                    Me.tbxProdType.Text = ""

                    ' A duplicate clears the text box and leaves the method before the focus call
                    ' below.
                    Exit Sub

                End If

            Next

            ' Empty text is ignored without a message, but the text box still gets focus.
            If Not Me.tbxProdType.Text = "" Then

                Me.lstviewProdTypes.Items.Add(tbxProdType.Text)
                'Clear the Text Box
                Me.tbxProdType.Text = ""

            End If

            'Set Focus
            Me.tbxProdType.Focus()

        Catch ex As Exception

            'Set the Application Errors for the Appliaction
            Call AppErrors(ex.Message, ex.Source.ToString, "Adding Product Types", Me.Name.ToString)

        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        'Save
        Save()

    End Sub

    ''' <summary>
    ''' Removes the selected entries from the list view only. The stored rows change only when Save
    ''' runs.
    ''' </summary>
    Private Sub cmdDelete_Click() Handles cmdDelete.Click

        ' Wqit Cursor
        Call WaitCursor()

        Try

            If Me.lstviewProdTypes.SelectedItems.Count = 0 Then

                MessageBox.Show("Please select an item to remove", "Video Junky: Removing Product type")

                Exit Sub

            End If

            Dim Answer As System.Windows.Forms.DialogResult
            Dim i As Integer

            Answer = MessageBox.Show("Are you sure you want to remove this item?", "Video Junky: Removing Rental Items", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            ' Only Yes removes anything. No and Cancel both leave the list unchanged.
            If Answer = DialogResult.Yes Then

                For i = 0 To Me.lstviewProdTypes.SelectedItems.Count - 1

                    Me.lstviewProdTypes.SelectedItems.Item(i).Remove()

                Next

            End If

        Catch ex As Exception

            'Set the Application Errors for the Appliaction
            Call AppErrors(ex.Message, ex.Source.ToString, "Deleting Product Types", Me.Name.ToString)

        End Try

    End Sub


End Class
