''' <summary>
''' Lets the user edit the genre lookup values held in VJ_LIST_LOOKUPS rows whose Type is 'Genre'.
''' On load the form applies the colour scheme from the config file, then reads the genre rows into
''' lstviewGenres. Add and Delete change only the list view, and nothing reaches the database until
''' Save. Save replaces every stored genre row with the current list items inside one transaction on
''' the shared VJDBConn connection. Errors in colouring, loading, adding, deleting and saving are
''' passed to SubMain.AppErrors with a label naming the step, not rethrown.
''' </summary>
Public Class frmRentals_RentalGenres

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Colours are applied before the genres are loaded, and SetColourScheme catches its own
    ''' errors, so a bad colour setting does not stop the genres from loading.
    ''' </summary>
    Private Sub frmRentals_RentalTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SubMain.StyleXP(Me)

        'Set our colour scheme if any
        SetColourScheme()

        'Load our genres 
        LoadGenres()
    End Sub

    Private Sub frmRentals_RentalTypes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

#Region " Sub SetColourScheme() "
    ' Description: Sets any colours from Video_Junky.config to make the app look consistent and personalized.
    ' Return: Nothing
#End Region
    ''' <summary>
    ''' Every setting is read from the config file on each call. Only the exact value "TRUE" for
    ''' EnableColourScheme turns the scheme on; any other value leaves the designer colours
    ''' untouched.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try

            Dim vjConfig As New clsConfigSettingClass
            ' frmControl walks only the direct children of BlendPanel1, so controls nested inside
            ' containers on the panel keep their font colour.
            Dim frmControl As Control

            'Point to our xml file and load this up
            vjConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'Check if we are to use a custom colour scheme
            Select Case vjConfig.MyGet("EnableColourScheme")
                Case "TRUE"

                    'Check if the the user wants to change the main toolbar to suit the colour scheme
                    Select Case vjConfig.MyGet("CustomerToolBar")
                        ' Any value other than "TRUE" switches the custom background off, so the
                        ' toolbar keeps its default look even with the scheme enabled.
                        Case "TRUE"
                            CommandBar1.CustomBackground = True
                            CommandBar1.EnableCustomize = True
                            CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("ToolbarColour"))
                        Case Else
                            CommandBar1.CustomBackground = False
                    End Select

                    'Write the font colour settings for controls on the blender panel. 
                    For Each frmControl In BlendPanel1.Controls

                        'Set the desired font colour
                        frmControl.ForeColor = System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("FontColour"))
                    Next
                    ' A BlendDir value matching none of the four cases leaves the panel's blend as
                    ' it was. A colour string that FromHtml cannot parse throws, so the catch
                    ' reports it and the Refresh is skipped.
                    Select Case vjConfig.MyGet("BlendDir")
                        Case "Horizontal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("EndColour")))
                        Case "Vertical"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("EndColour")))
                        Case "ForwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("EndColour")))
                        Case "BackwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(vjConfig.MyGet("EndColour")))
                    End Select

                    'Refresh the form so we can view the new colour scheme
                    Me.Refresh()

            End Select

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the ListItem text of each Genre row to the list view in the order the adapter returns
    ''' the rows. The list is cleared only when at least one row comes back, so an empty table
    ''' leaves the list view as it was.
    ''' </summary>
    Private Sub LoadGenres()

        SubMain.WaitCursor()

        Try

            Dim sSQL As String
            Dim myOleDbDataAdapter As OleDb.OleDbDataAdapter
            Dim objDataSet As DataSet
            Dim iLoop As Integer

            sSQL = "SELECT * FROM VJ_LIST_LOOKUPS WHERE Type = 'Genre'"

            'Fill our adapters
            myOleDbDataAdapter = New OleDb.OleDbDataAdapter(sSQL, VJDBConn)
            objDataSet = New DataSet

            myOleDbDataAdapter.Fill(objDataSet)

            ' Tables(0) is the table that Fill created for the single query.
            If objDataSet.Tables(0).Rows.Count > 0 Then
                'Clear our listview
                lstviewGenres.Items.Clear()

                For iLoop = 0 To objDataSet.Tables(0).Rows.Count - 1
                    lstviewGenres.Items.Add(objDataSet.Tables(0).Rows(iLoop).Item("ListItem"))
                Next
            End If


        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Genres", Me.Name.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Does nothing when the list is empty, so the stored genres cannot be cleared to zero from
    ''' here. The delete and the inserts share myTrans, so either the whole list replaces the old
    ''' rows or the rollback keeps them. Example: stored Action and Drama, list Action and Comedy;
    ''' the delete removes two rows, and two inserts add Action and Comedy.
    ''' </summary>
    Private Sub Save()

        SubMain.WaitCursor()
        Dim myTrans As OleDb.OleDbTransaction = Nothing
        Try

            Dim i As Integer
            Dim sSQL As String
            Dim myOleDbCommand As OleDb.OleDbCommand
            Dim rows_affected As Int16

            If lstviewGenres.Items.Count > 0 Then
                'We are going to delete all existing items and add what every is in the listview to the database 
                'so the user can add as many as they want but only save once

                sSQL = "DELETE FROM VJ_LIST_LOOKUPS WHERE Type = 'Genre'"
                myTrans = VJDBConn.BeginTransaction()
                myOleDbCommand = New OleDb.OleDbCommand(sSQL, VJDBConn, myTrans)
                rows_affected = myOleDbCommand.ExecuteNonQuery()

                'Add the listview items to the database
                For i = 0 To lstviewGenres.Items.Count - 1
                    ' The ? is a positional OLE DB placeholder, and AddWithValue binds the item
                    ' text to it, so quotes in a genre name need no escaping.
                    sSQL = "INSERT INTO VJ_LIST_LOOKUPS (Type, ListItem) VALUES ('Genre', ?)"
                    myOleDbCommand = New OleDb.OleDbCommand(sSQL, VJDBConn, myTrans)
                    myOleDbCommand.Parameters.AddWithValue("?", lstviewGenres.Items(i).Text)
                    rows_affected = myOleDbCommand.ExecuteNonQuery()
                Next

                myTrans.Commit()
                ' Cleared after the commit so the catch block will not try to roll back a
                ' committed transaction if a later line throws.
                myTrans = Nothing

                'Disable the controls, there is nothing more we can do now
                cmdDelete.Enabled = False
                cmdSave.Enabled = False
                lstviewGenres.Enabled = False
                grpRentalTypes.Enabled = False

            End If

        Catch ex As Exception
            ' A failed rollback is swallowed so that the original error still reaches AppErrors.
            If myTrans IsNot Nothing Then
                Try
                    myTrans.Rollback()
                Catch
                End Try
            End If
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Saving Genres", Me.Name.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' The duplicate check runs before the empty-text check. It compares each item's text with the
    ''' box text and, on a match, clears the box and adds nothing.
    ''' </summary>
    Private Sub cmdAdd_Click() Handles cmdAdd.Click

        SubMain.WaitCursor()

        Try
            Dim i As Integer

            For i = 0 To lstviewGenres.Items.Count - 1
                If lstviewGenres.Items.Item(i).Text = tbxRentalType.Text Then
                    MessageBox.Show("This item is already added!", "Video Junky: Manage Genre's", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tbxRentalType.Text = ""
                    Exit Sub
                End If
            Next

            ' Empty input is ignored without a message. Focus returns to the box either way, ready
            ' for the next entry.
            If tbxRentalType.Text <> "" Then
                Me.lstviewGenres.Items.Add(tbxRentalType.Text)
                tbxRentalType.Text = ""
            End If

            tbxRentalType.Focus()

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Adding Genres", Me.Name.ToString)
        End Try

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Additions and deletions not yet saved are lost on close, because only Save writes the list
    ''' to the database.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes items from the list view only. The rows leave the database when Save rewrites the
    ''' genre rows.
    ''' </summary>
    Private Sub cmdDelete_Click() Handles cmdDelete.Click

        SubMain.WaitCursor()

        Try
            Dim i As Integer
            Dim sMessage As DialogResult

            'Does the listview have any items selected...
            If lstviewGenres.SelectedItems.Count = 0 Then
                MessageBox.Show("Please select an item to remove", "Video Junky: Removing rental type")
                Exit Sub
            End If

            sMessage = MessageBox.Show("Are you sure you want to remove these items?", "Video Junky: Removing Genre's", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If sMessage = DialogResult.Yes Then
                ' Walks the selection from last to first because removing an item also drops it
                ' from SelectedItems. With three items selected, indices 2, 1 and 0 stay valid,
                ' whereas counting up would skip items or run past the end.
                For i = Me.lstviewGenres.SelectedItems.Count - 1 To 0 Step -1
                    'Remove each selected item
                    lstviewGenres.SelectedItems.Item(i).Remove()
                Next
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Deleting Genres", Me.Name.ToString)
        End Try

    End Sub


End Class
