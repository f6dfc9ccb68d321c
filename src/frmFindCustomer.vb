''' <summary>
''' Lets the user find a customer record, lists the matches, and hands the chosen customer to
''' whichever follow-on form the caller asked for. A search or the load-all path reads VJ_CUSTOMERS
''' through the shared VJDBConn connection into a DataSet and fills lstviewCustomers with one item
''' per row. Each item's subitems follow a fixed order (reference, name, surname, ID, cell, address,
''' status, photo name), and OK later reads them back by index. The caller sets TransType, and
''' ReportType for reports, before the user confirms. OK switches on TransType, opens the matching
''' MDI child of MainForm and then closes this window. Photos come from a folder prefix plus the
''' stored file name, and the image list index is kept equal to the item index.
''' </summary>
Public Class frmFindCustomer
    ''' <summary>
    ''' TransType is read only in OK, where its exact text picks the follow-on form; a value that
    ''' matches no case opens nothing and the window just closes. ReportType is passed unchanged to
    ''' the report parameter form in the RunCustReport case.
    ''' </summary>
    Public TransType, ReportType As String

    ''' <summary>
    ''' EnterType holds "SEARCH" or "LOADCUST" depending on the last focus change of the search box,
    ''' and it decides what cmdSearch2 does. It starts unset, so that button does nothing until the
    ''' box has gained or lost focus once. VJPath is the folder prefix joined to each photo file
    ''' name and is filled once in Load.
    ''' </summary>
    Dim EnterType, VJPath As String
    ''' <summary>
    ''' Styling and colours are applied before the saved search defaults are loaded, and VJPath is
    ''' set last. Any photo loading in GetCustomers or in the photo view relies on VJPath having
    ''' been read here first.
    ''' </summary>
    Private Sub frmFindCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Stypes the form
        SubMain.StyleXP(Me)
        'Set the colour scheme
        SetColourScheme()

        Me.WindowState = FormWindowState.Normal
        If SubMain.MainForm.Visible = True Then
            'Refresh the Main form Background
            SubMain.MainForm.Refresh()
        End If

        'Loads the settings from the config file
        LoadSettings()

        ' OK reads the same GetConSet(1) value as its photo folder, so the list thumbnails and the
        ' photos on follow-on forms come from the same place.
        VJPath = GetConSet(1)
    End Sub

    Private Sub frmFindCustomer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


    End Sub

    ''' <summary>
    ''' Reads the colour settings afresh from Video_Junky.config beside the executable on every call
    ''' and applies them to the toolbar, the blend panel's child controls and the panel's gradient.
    ''' Any exception is reported through AppErrors, and whatever was set before the failure is
    ''' kept.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            'Loads the colour scheme from the config file
            Dim ConfigSet As New clsConfigSettingClass
            ConfigSet.DocumentName = Application.StartupPath & "\Video_Junky.config"
            Dim ctl As Control
            Dim BlendStyle As String
            ' Nothing changes unless EnableColourScheme reads exactly "TRUE"; with any other
            ' value, lower case included, the designer colours stay as they are.
            If ConfigSet.MyGet("EnableColourScheme") = "TRUE" Then
                If ConfigSet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' Colour settings are HTML colour strings converted by ColorTranslator, so
                    ' values such as "#336699" or "Navy" both work. A value it cannot parse throws
                    ' into the catch below.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(ConfigSet.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Only the direct children of BlendPanel1 get the font colour; controls nested
                ' inside those children keep their own colour.
                For Each ctl In BlendPanel1.Controls
                    ctl.ForeColor = ColorTranslator.FromHtml(ConfigSet.MyGet("FontColour"))
                Next
                ' BlendDir must match one of the four names exactly, case included, and any other
                ' value keeps the panel's current blend. Every direction blends StartColour into
                ' EndColour.
                BlendStyle = ConfigSet.MyGet("BlendDir")
                If BlendStyle = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(ConfigSet.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSet.MyGet("EndColour")))
                ElseIf BlendStyle = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(ConfigSet.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSet.MyGet("EndColour")))
                ElseIf BlendStyle = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(ConfigSet.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSet.MyGet("EndColour")))
                ElseIf BlendStyle = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(ConfigSet.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigSet.MyGet("EndColour")))
                End If
                ' One repaint after all the settings are in place makes the new blend and colours
                ' show together.
                Me.Refresh()
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the saved default search field and match type into the two combo boxes, so a search run
    ''' straight away uses them. Those texts must match the case labels in GetCustomers, such as
    ''' "Surname" or "Begins With", or no search statement can be built. Errors go to AppErrors and
    ''' leave the combos as designed.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim ConfigSet As New clsConfigSettingClass
            ConfigSet.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With ConfigSet
                Me.cmbSearchBy.Text = .MyGet("CustSearchDefault_By")
                Me.cmbSearchType.Text = .MyGet("CustSearchDefault_Type")
            End With
        Catch x As Exception
            AppErrors(x.Message, x.Source.ToString, "Loading Setting", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a parameterised SELECT from the chosen column and match type, fills a DataSet, and
    ''' rebuilds lstviewCustomers and, in photo view, the image list, while updating the progress
    ''' panel and the timing label. Only the column name, taken from a fixed list, is joined into
    ''' the SQL text. The search text itself travels as the single OleDb parameter.
    ''' </summary>
    Public Sub GetCustomers(ByVal Value As String, ByVal SearchType As String, ByVal SearchBy As String)
        Dim FieldName As String
        Dim SearchTime As TimeSpan
        Dim SQLText As String
        Dim SearchValue As Object

        ' Focus() tries to move the input focus and returns whether it succeeded. Or evaluates all
        ' three calls, so the search runs when any one control can take focus. When none can, the
        ' call drops to OK() and acts on the current selection instead.
        If tbxSearchValue.Focus = True Or cmbSearchBy.Focus = True Or cmbSearchType.Focus = True Then

            'Runs the search

            Dim sTime As Date

            'Sets up the Where_Sql Stament and the order by statement
            Try
                ' sTime marks the start, so the elapsed time shown later covers both the query and
                ' the list rebuild.
                sTime = Now()

                ' The progress panel is refreshed at once so it paints before the blocking query
                ' starts.
                panelProgress.Visible = True
                pgbar1.Value = 0
                panelProgress.Refresh()

                'Selects the correct field to search on
                Select Case SearchBy
                    ' Maps the combo label to its column. A label outside these five leaves
                    ' FieldName unset, the statement then cannot run, and the failure is reported
                    ' through AppErrors.
                    Case "First Name"
                        FieldName = "CUST_NAME"
                    Case "Surname"
                        FieldName = "CUST_SURNAME"
                    Case "ID Number"
                        FieldName = "CUST_ID_NO"
                    Case "Address"
                        FieldName = "CUST_ADDRESS"
                    Case "Customer Number"
                        FieldName = "CUST_REF"
                End Select
                ' Each match type becomes either a LIKE pattern or an equality on the same column,
                ' ordered by that column. For Value "smi", Contains binds "%smi%", Begins With
                ' binds "smi%" and Ends With binds "%smi", while Equals binds "smi" with no
                ' wildcards. Any other SearchType leaves SQLText unset, so Fill fails into the
                ' catch.
                Select Case SearchType
                    Case "Contains"
                        SQLText = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO" & " From VJ_CUSTOMERS WHERE " & FieldName & " Like ?  ORDER BY " & _
                            FieldName
                        SearchValue = "%" & Value & "%"
                    Case "Equals"
                        If FieldName = "CUST_REF" Then

                            SQLText = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO" & " From VJ_CUSTOMERS WHERE " & FieldName & " =  ?  ORDER BY " & _
                                            FieldName
                            SearchValue = Value

                        Else
                            SQLText = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO" & " From VJ_CUSTOMERS WHERE " & FieldName & " = ?  ORDER BY " & _
                                                        FieldName
                            SearchValue = Value

                        End If
                    Case "Begins With"
                        SQLText = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO" & " From VJ_CUSTOMERS WHERE " & FieldName & " Like ?  ORDER BY " & _
                                                       FieldName
                        SearchValue = Value & "%"
                    Case "Ends With"
                        SQLText = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO" & " From VJ_CUSTOMERS WHERE " & FieldName & " Like ?  ORDER BY " & _
                                                         FieldName
                        SearchValue = "%" & Value

                End Select

                'Creates a new database connection -------------------------------------------------
                Dim Constr As String = GetConSet(1)
                ' OleDb binds parameters by position to each "?", so the name given here is only a
                ' label. The statement's one placeholder receives SearchValue.
                Dim oleCustAdapter As New OleDb.OleDbDataAdapter(SQLText, VJDBConn)
                oleCustAdapter.SelectCommand.Parameters.AddWithValue("@SearchValue", SearchValue)
                Dim oDs As New DataSet
                ' Fill opens VJDBConn if it is closed and closes it again afterwards, and the rows
                ' land in oDs.Tables(0), which is the table every later step reads.
                oleCustAdapter.Fill(oDs)

                ' Maximum is the row count while the loop sets Value from 0 up to count minus one,
                ' so with 5 rows the bar moves through 0 to 4 of 5.
                pgbar1.Maximum = oDs.Tables(0).Rows.Count


                Dim X As Integer
                ' Old items and images are cleared only when rows came back; an empty result
                ' replaces the list with a placeholder in the Else branch.
                If oDs.Tables(0).Rows.Count > 0 Then
                    lstviewCustomers.Items.Clear()
                    'Reinitialising the image collection.
                    ImgLst_Customers.Images.Clear()

                    ' Each row adds exactly one item in row order, so item X, row X and, in photo
                    ' view, image X always line up. OK and both view switches depend on
                    ' SubItems(1) to SubItems(7) being added in exactly this order.
                    For X = 0 To oDs.Tables(0).Rows.Count - 1
                        lstviewCustomers.Items.Add(oDs.Tables(0).Rows(X)("CUST_REF"))

                        '                                                ___________________________
                        'Displays the values in the listview            |Order of information to be'
                        '                                               | displayed.                |
                        '                                               |CUST_REF                   |
                        '                                               |CUST_NAME                  |
                        '                                               |CUST_SURNAME               |
                        '                                               |CUST_ID_NO                 |
                        '                                               |CUST_CELL_TEL              |
                        '                                               |CUST_ADDRESS               |
                        '                                               |State                      |
                        '                                               |PhotoPath                  |
                        '                                               |---------------------------|

                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_NAME")))
                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_SURNAME")))
                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_ID_NO")))
                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_CELL_TEL")))
                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_ADDRESS")))
                        ' ACC_STATUS is shown as the text "Active" or "In-Active". OK compares
                        ' SubItems(6) with "In-Active" to block transactions, so this wording has
                        ' to stay in step with that check.
                        If oDs.Tables(0).Rows(X)("ACC_STATUS") = True Then
                            lstviewCustomers.Items(X).SubItems.Add("Active")
                        Else
                            lstviewCustomers.Items(X).SubItems.Add("In-Active")
                        End If

                        ' The photo file name goes in the last column, SubItems(7), and is joined
                        ' to the folder prefix whenever a picture is needed.
                        lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_PHOTO")))

                        ' The details view reads no photo files and gives every item image index
                        ' 0, while the photo view loads one image per row below.
                        If cmd_viewDetails.Checked Then
                            lstviewCustomers.Items(X).ImageIndex = 0
                        Else
                            Dim temp_CustPhoto As Image
                            Dim tempName As String

                            ' A missing photo falls back to ImgNoCustPhoto, so the image list
                            ' always gets exactly one image per item. An empty name leaves only
                            ' the folder path, which File.Exists reports as false. Reading the
                            ' bytes into a MemoryStream lets the bitmap be built without keeping
                            ' the file open.
                            If System.IO.File.Exists(VJPath & lstviewCustomers.Items(X).SubItems(7).Text) Then
                                tempName = lstviewCustomers.Items(X).SubItems(7).Text
                                temp_CustPhoto = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(VJPath & tempName)))
                            Else
                                temp_CustPhoto = ImgNoCustPhoto.Image
                            End If


                            ImgLst_Customers.Images.Add(temp_CustPhoto)
                            ' The image was just added at position X, because the image list was
                            ' emptied before the loop began.
                            lstviewCustomers.Items(X).ImageIndex = X
                        End If

                        pgbar1.Value = X

                        ' X counts from zero, so the label reads "Loading Customer 0" for the
                        ' first row.
                        lblBusyMsg.Text = "Loading Customer " & X & ", Please Wait..."
                        lblBusyMsg.Refresh()
                    Next X
                Else
                    ' The placeholder row uses image index 1 and puts its message in the name
                    ' column, leaving the reference text blank.
                    lstviewCustomers.Items.Clear()
                    lstviewCustomers.Items.Add(" ")
                    lstviewCustomers.Items(0).ImageIndex = 1
                    lstviewCustomers.Items(0).SubItems.Add("No Customers Found!")

                End If

                pgbar1.Value = 0
                panelProgress.Visible = False
                ' Focus goes back to the search box with its text selected, so the next search can
                ' be typed straight over it.
                Me.tbxSearchValue.Focus()
                Me.tbxSearchValue.SelectAll()
                Dim eTime As Date
                eTime = Now
                ' The label shows whole seconds and a zero-padded millisecond part. A search
                ' taking 1 second and 50 milliseconds that found 12 rows reads "(12 results in
                ' 1.050 seconds)".
                SearchTime = eTime.Subtract(sTime)
                lblSearchTime.Text = "(" & oDs.Tables(0).Rows.Count & " results in " & SearchTime.Seconds.ToString & "." & SearchTime.Milliseconds.ToString("000") & " seconds)"
                lblSearchTime.Refresh()
            Catch ex As Exception
                AppErrors(ex.Message, ex.Source.ToString, "Loading Customers", Me.Name.ToString)
            End Try
        Else
            ' Reached when none of the three search controls could take focus. The call then
            ' behaves like pressing OK on the current selection.
            OK()
        End If
    End Sub

    ''' <summary>
    ''' Loads every customer ordered by surname and fills the list the same way GetCustomers does,
    ''' but it never loads photos. Unlike GetCustomers, it runs without first checking which control
    ''' can take focus.
    ''' </summary>
    Private Sub LoadAllCustomers()
        'Runs the search
        Dim sTime As Date
        Dim SearchTime As TimeSpan

        Try
            sTime = Now()

            panelProgress.Visible = True
            pgbar1.Value = 0
            panelProgress.Refresh()

            Dim Constr As String = GetConSet(1)
            ' Photo and cell number are selected in a different column order from GetCustomers.
            ' That does not matter here because each value below is read by column name.
            Dim oleCustAdapter As New OleDb.OleDbDataAdapter("Select ACC_STATUS, CUST_REF, CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_PHOTO,CUST_CELL_TEL" & _
            " From VJ_CUSTOMERS ORDER BY CUST_SURNAME", VJDBConn)

            Dim oDs As New DataSet
            oleCustAdapter.Fill(oDs)

            ' With no customers at all, the placeholder row is shown exactly as in GetCustomers.
            If oDs.Tables(0).Rows.Count > 0 Then
                lstviewCustomers.Items.Clear()
                ImgLst_Customers.Images.Clear()

                pgbar1.Maximum = oDs.Tables(0).Rows.Count

                Dim X As Integer
                For X = 0 To oDs.Tables(0).Rows.Count - 1

                    lstviewCustomers.Items.Add(oDs.Tables(0).Rows(X)("CUST_REF"))

                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_NAME")))
                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_SURNAME")))
                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_ID_NO")))
                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_CELL_TEL")))
                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_ADDRESS")))
                    If oDs.Tables(0).Rows(X)("ACC_STATUS") = True Then
                        lstviewCustomers.Items(X).SubItems.Add("Active")
                    Else
                        lstviewCustomers.Items(X).SubItems.Add("In-Active")
                    End If
                    lstviewCustomers.Items(X).SubItems.Add(NullHelper(oDs.Tables(0).Rows(X)("CUST_PHOTO")))
                    ' On the first row in photo view the user is warned and the view is switched
                    ' to details. From then on cmd_viewDetails is checked, so the message appears
                    ' at most once per load. The image list was emptied above and is not refilled,
                    ' and every item points at image 0.
                    If cmd_viewDetails.Checked = False Then
                        MessageBox.Show("You cannot load all customers with the photo view. The View will now be changed.", "Video Junky: Search Engine", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        cmd_viewPhotos.Checked = False
                        cmd_viewDetails.Checked = True
                        lstviewCustomers.View = View.Details
                    End If
                    lstviewCustomers.Items(X).ImageIndex = 0
                    pgbar1.Value = X

                    lblBusyMsg.Text = "Loading Customer " & X & ", Please Wait..."
                    lblBusyMsg.Refresh()
                Next X
            Else
                lstviewCustomers.Items.Clear()
                lstviewCustomers.Items.Add(" ")
                lstviewCustomers.Items(0).ImageIndex = 1
                lstviewCustomers.Items(0).SubItems.Add("No Customers Found!")

            End If
            pgbar1.Value = 0
            panelProgress.Visible = False
            Dim eTime As Date
            eTime = Now
            SearchTime = eTime.Subtract(sTime)
            ' Same timing format as GetCustomers, counting whole seconds and padded milliseconds.
            lblSearchTime.Text = "(" & oDs.Tables(0).Rows.Count & " results in " & SearchTime.Seconds.ToString & "." & SearchTime.Milliseconds.ToString("000") & " seconds)"
            lblSearchTime.Refresh()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customers", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Closeform()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts on the first selected customer according to TransType: each case opens a different MDI
    ''' child of MainForm, fills it from the selected item's subitems and shows it. The reference
    ''' passes either as text or through CInt, depending on the case. CInt needs the reference
    ''' column to hold a whole number, otherwise it throws.
    ''' </summary>
    Private Sub OK()

        'Different for each
        WaitCursor()
        Try
            ' With nothing selected, a balloon appears on the list, no follow-on form is created,
            ' and the user can pick again.
            If lstviewCustomers.SelectedItems.Count = 0 Then
                BallonError("", "Please select a customer", lstviewCustomers)
                Exit Sub
            End If

            ' The In-Active check guards NewContPayment, NewReservation, NewRental_Trans,
            ' NewWishlistItem, EditWishlist and Register_Fingerprints. The other cases open their
            ' form whatever the account status.
            Select Case TransType
                Case "NewContPayment"

                    ' Most cases wrap their work in their own Try with an empty Catch, so an error
                    ' there skips the rest of that case without reaching AppErrors, and the window
                    ' still closes. NewReservation has no inner Try, so its errors reach the outer
                    ' handler and are reported.
                    Try
                        ' SubItems(6) holds the status text added while loading, and an In-Active
                        ' account stops here before any form is created.
                        If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        Dim Cont_Pay As New frmContractPayment
                        With Cont_Pay
                            .MdiParent = MainForm
                            'Pass the details to the contract payment form
                            .GetCustDetails(lstviewCustomers.SelectedItems(0).Text)

                            .Show()
                        End With
                    Catch ex As Exception

                    End Try


                Case "EditCustomer"

                    Try
                        Dim frmCustEdit As New frmCustomerEdit
                        With frmCustEdit
                            ' The edit form gets its plan and type lists before GetCustomerDetails
                            ' runs with the item's reference text, and CustRef is assigned only
                            ' after the details call.
                            Call .LoadContractPlans()
                            Call .LoadCustomerTypes()
                            .MdiParent = MainForm
                            Call .GetCustomerDetails(lstviewCustomers.SelectedItems(0).Text)
                            .CustRef = lstviewCustomers.SelectedItems(0).Text
                            .Show()


                        End With
                    Catch ex As Exception

                    End Try
                Case "NewReservation"
                    If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                        MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        ' Reserve_Add is not a local of this method, so the new form stays
                        ' reachable through that name after OK returns.
                        Reserve_Add = New frmReservations_Add
                        With Reserve_Add
                            .MdiParent = MainForm
                            ' Subitems 1 to 5 fill the name, surname, ID, cell and address labels,
                            ' in the same order they were added while loading.
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            .CustRef = CInt(lstviewCustomers.SelectedItems(0).Text)

                            Dim temppath As String
                            Dim PicName As String

                            ' The photo folder comes from GetConSet(1), the same source as VJPath.
                            ' A missing file shows the no-photo image; otherwise the target form's
                            ' LoadUnlockedPhoto loads the picture.
                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()
                        End With
                    End If
                Case "NewRental_Trans"

                    Try
                        If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        NewRentalTrans = New frmRental_Trans_NewRentout
                        With NewRentalTrans
                            .MdiParent = MainForm
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            .CustRef = CInt(lstviewCustomers.SelectedItems(0).Text)
                            ' The return date defaults to exactly one day after the current
                            ' moment, so the time of day is kept.
                            .dtpReturnDate.Value = DateAdd(DateInterval.Day, 1, Now)


                            ' These four set-up calls run on the new form before it is shown, and
                            ' GetCustDetails receives CustRef converted back to text.
                            Call .CalcTotals()
                            Call .AssignTaxValue()
                            Call .GetCustDetails(CStr(.CustRef))
                            Call .LoadRentersList()

                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()
                        End With
                    Catch ex As Exception

                    End Try

                Case "BalanceAdjustment"
                    Try
                        Dim frmBalanceAdj As New frmCustomer_AdjustBalance
                        With frmBalanceAdj
                            .MdiParent = MainForm


                            ' Here the reference stays text, and GetCustDetails runs before
                            ' CustRef is assigned.
                            Call .GetCustDetails(lstviewCustomers.SelectedItems(0).Text)

                            .CustRef = CStr(lstviewCustomers.SelectedItems(0).Text)

                            .Show()

                        End With


                    Catch ex As Exception

                    End Try

                Case "CustomerFinePayment"

                    Try
                        Dim frmFinesPayment As New frmCustomer_PayFines
                        With frmFinesPayment
                            .MdiParent = MainForm
                            .CustRef = lstviewCustomers.SelectedItems(0).Text
                            ' CustRef is set first and then passed to LoadCustDetails. The
                            ' contract check right after reads lblContractCust, so it depends on
                            ' that call having filled the label.
                            .LoadCustDetails(.CustRef)
                            If .lblContractCust.Text = "YES" Then
                                MessageBox.Show("This customer is a contract customer. This function does not apply for contract customers.", "Video Junky: Fine Payment", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ' A contract customer gets an error, the form that was never shown
                                ' is disposed, and Exit Sub skips the close so this window stays
                                ' open.
                                .Dispose()
                                Exit Sub
                            End If

                            ' Fines are loaded before Calculate runs, and the name labels are set
                            ' last, just before the form is shown.
                            .LoadFines(.CustRef)

                            Call .Calculate()
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text

                            .Show()
                        End With


                    Catch ex As Exception

                    End Try

                Case "RunCustReport"

                    Try
                        Dim frmReportP As New frmReportManager_CustParameters
                        With frmReportP
                            .MdiParent = MainForm
                            ' The ReportType the caller set on this form passes straight through
                            ' to the report parameter form.
                            .ReportType = ReportType
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            .CustRef = CInt(lstviewCustomers.SelectedItems(0).Text)

                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()
                        End With
                    Catch ex As Exception

                    End Try
                Case "Delete Customer Fines"


                    Try
                        Dim FrmDltFines As New frmCustomer_UnFine
                        With FrmDltFines
                            .MdiParent = MainForm
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            .CustRef = lstviewCustomers.SelectedItems(0).Text
                            ' Customer details and then fines are loaded with the reference as
                            ' text before the photo is chosen.
                            .LoadCustDetails(.CustRef)
                            .LoadFines(.CustRef)

                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()
                        End With


                    Catch ex As Exception

                    End Try

                Case "NewWishlistItem"
                    Try
                        If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        Wishlist_Add = New frmCustomers_Wishlist_Add
                        With Wishlist_Add
                            .MdiParent = MainForm
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            .CustRef = CInt(lstviewCustomers.SelectedItems(0).Text)

                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()
                        End With
                    Catch ex As Exception

                    End Try
                Case "EditWishlist"
                    Try
                        If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        Dim fWishlist As New frmCustomers_Wishlist_EditView
                        With fWishlist
                            .MdiParent = MainForm
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text


                            .CustRef = CInt(lstviewCustomers.SelectedItems(0).Text)

                            ' The wishlist loads with the numeric CustRef converted back to text.
                            .LoadWishlist(CStr(.CustRef))

                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()

                        End With
                    Catch ex As Exception

                    End Try
                Case "Register_Fingerprints"
                    Try
                        If lstviewCustomers.SelectedItems(0).SubItems(6).Text = "In-Active" Then
                            MessageBox.Show("This account is In-Active. You cannot process this transaction", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        Dim FPReg As New frmFP_RegisterFingerprints
                        With FPReg
                            .MdiParent = MainForm
                            .lblName.Text = lstviewCustomers.SelectedItems(0).SubItems(1).Text
                            .lblSurname.Text = lstviewCustomers.SelectedItems(0).SubItems(2).Text
                            .lblIDNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(3).Text
                            .lblCellNumber.Text = lstviewCustomers.SelectedItems(0).SubItems(4).Text
                            .lblAddress.Text = lstviewCustomers.SelectedItems(0).SubItems(5).Text
                            ' For fingerprint registration the reference stays text, and the form
                            ' also gets CustType "CUST" before its photo is loaded.
                            .CustRef = CStr(lstviewCustomers.SelectedItems(0).Text)
                            .CustType = "CUST"
                            Dim temppath, PicName As String

                            temppath = GetConSet(1)
                            PicName = lstviewCustomers.SelectedItems(0).SubItems(7).Text

                            If Not System.IO.File.Exists(temppath & PicName) Then
                                .picCustPhoto.Image = ImgNoCustPhoto.Image
                            Else
                                .LoadUnlockedPhoto(temppath & PicName)
                            End If

                            .Show()

                        End With
                    Catch ex As Exception

                    End Try
            End Select
        Catch e As Exception
            ' The inner exception's full text is reported when there is one, otherwise the
            ' exception's Source.
            AppErrors(e.Message, If(e.InnerException IsNot Nothing, e.InnerException.ToString, e.Source), "Customer Selected", Me.Name.ToString)
        End Try
        ' The no-selection balloon, the In-Active messages and the contract-customer refusal leave
        ' OK early, so the window stays open for another pick. Every other path closes it here.
        Me.Close()

    End Sub

    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        WaitCursor()
        ' Loading all customers ignores the search box and both combos.
        LoadAllCustomers()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        WaitCursor()
        Closeform()
    End Sub

    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click
        WaitCursor()
        Closeform()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        WaitCursor()
        ' The current combo texts are passed as they stand, including values filled in by
        ' LoadSettings, so they must match the case labels in GetCustomers.
        GetCustomers(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        WaitCursor()
        ' The OK button, the OK menu item and a double-click on the list all lead into the same OK
        ' routine.
        OK()
    End Sub

    Private Sub lstviewCustomers_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewCustomers.DoubleClick
        WaitCursor()
        OK()
    End Sub

    ''' <summary>
    ''' One button serves both searching and choosing, selected by EnterType. While focus is in the
    ''' search box it runs a search, and once focus has left the box it acts as OK on the selection.
    ''' </summary>
    Private Sub cmdSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch2.Click
        'Handles the search if the enter key is pressed
        WaitCursor()
        If EnterType = "SEARCH" Then
            GetCustomers(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
        ElseIf EnterType = "LOADCUST" Then
            OK()
        End If
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        WaitCursor()
        GetCustomers(tbxSearchValue.Text, cmbSearchType.Text, cmbSearchBy.Text)
    End Sub

    ''' <summary>
    ''' The menu entry does the same as cmdLoadAll.
    ''' </summary>
    Private Sub mnuLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadAll.Click
        WaitCursor()
        LoadAllCustomers()
    End Sub

    Private Sub mnuOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOK.Click
        WaitCursor()
        OK()
    End Sub

    Private Sub lstviewCustomers_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Same as hittin the ok button
        WaitCursor()
        OK()
    End Sub

    ''' <summary>
    ''' Only the items and the timing label are cleared; the image list and the view mode stay as
    ''' they were.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        lstviewCustomers.Items.Clear()
        lblSearchTime.Text = ""
    End Sub

    Private Sub lstviewCustomers_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterType = "LOADCUST"

    End Sub

    Private Sub lstviewCustomers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterType = "SEARCH"

    End Sub

    ''' <summary>
    ''' Focus in the search box makes cmdSearch2 search, and leaving the box makes it confirm the
    ''' selection instead.
    ''' </summary>
    Private Sub tbxSearchValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSearchValue.GotFocus
        EnterType = "SEARCH"
    End Sub

    Private Sub tbxSearchValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxSearchValue.LostFocus
        EnterType = "LOADCUST"
    End Sub

    ''' <summary>
    ''' Switches to the details view, points every item at image 0 and then empties the image list.
    ''' Switching back to photos therefore has to reload every picture from disk.
    ''' </summary>
    Private Sub cmd_viewDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewDetails.Click
        Try
            Dim X As Integer

            cmd_viewPhotos.Checked = False
            cmd_viewDetails.Checked = True

            cmdView.Image = imgViewDetail.Image
            lstviewCustomers.View = View.Details

            If lstviewCustomers.Items.Count > 0 Then
                For X = 0 To lstviewCustomers.Items.Count - 1
                    lstviewCustomers.Items(X).ImageIndex = 0
                Next
            End If
            ImgLst_Customers.Images.Clear()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing List View", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the list to large icons with one photo per item. Up to 100 items load directly,
    ''' while more than 100 ask the user first. A No answer puts the toggles and the toolbar icon
    ''' back to details and leaves the list's view unchanged. An empty list just changes the view.
    ''' </summary>
    Private Sub cmd_viewPhotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewPhotos.Click
        Try
            Dim X As Integer

            cmd_viewPhotos.Checked = True
            cmd_viewDetails.Checked = False

            cmdView.Image = imgViewPhoto.Image

            Dim temp_CustPhoto As Image
            Dim tempName As String

            If lstviewCustomers.Items.Count > 0 And lstviewCustomers.Items.Count <= 100 Then
                ImgLst_Customers.Images.Clear()
                lblBusyMsg.Text = "Generating Preview, Please Wait..."
                lblBusyMsg.Refresh()
                panelProgress.Visible = True
                pgbar1.Value = 0
                panelProgress.Refresh()

                pgbar1.Maximum = lstviewCustomers.Items.Count
                pgbar1.Step = 1

                ' Images are added in item order after the clear, so each item's ImageIndex X
                ' points at its own photo, and missing files get the no-photo image.
                For X = 0 To lstviewCustomers.Items.Count - 1
                    If System.IO.File.Exists(VJPath & lstviewCustomers.Items(X).SubItems(7).Text) Then
                        tempName = lstviewCustomers.Items(X).SubItems(7).Text
                        temp_CustPhoto = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(VJPath & tempName)))
                    Else
                        temp_CustPhoto = ImgNoCustPhoto.Image
                    End If
                    ImgLst_Customers.Images.Add(temp_CustPhoto)
                    lstviewCustomers.Items(X).ImageIndex = X
                    pgbar1.Value = X
                Next
                lstviewCustomers.View = View.LargeIcon
            ElseIf lstviewCustomers.Items.Count > 10 Then
                Dim Result As DialogResult
                Result = MessageBox.Show("You are attempting to load more than 100 customers using the photo view." & vbNewLine &
                    "This may take some time." & vbNewLine & vbNewLine & "Are you sure you want to continue?", "Video Junky: Search Engine", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Result = DialogResult.Yes Then
                    ImgLst_Customers.Images.Clear()
                    lblBusyMsg.Text = "Generating Preview, Please Wait..."
                    lblBusyMsg.Refresh()
                    panelProgress.Visible = True
                    pgbar1.Value = 0
                    panelProgress.Refresh()
                    pgbar1.Maximum = lstviewCustomers.Items.Count
                    pgbar1.Step = 1
                    For X = 0 To lstviewCustomers.Items.Count - 1
                        If System.IO.File.Exists(VJPath & lstviewCustomers.Items(X).SubItems(7).Text) Then
                            tempName = lstviewCustomers.Items(X).SubItems(7).Text
                            temp_CustPhoto = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(VJPath & tempName)))
                        Else
                            temp_CustPhoto = ImgNoCustPhoto.Image
                        End If
                        ImgLst_Customers.Images.Add(temp_CustPhoto)
                        lstviewCustomers.Items(X).ImageIndex = X
                        pgbar1.Value = X
                    Next
                    lstviewCustomers.View = View.LargeIcon
                Else
                    cmd_viewPhotos.Checked = False
                    cmd_viewDetails.Checked = True
                    cmdView.Image = imgViewDetail.Image
                End If
            Else
                lstviewCustomers.View = View.LargeIcon
            End If

            ' On every path, the user declining included, the progress panel is hidden and focus
            ' returns to the search box with its text selected.
            pgbar1.Value = 0
            panelProgress.Visible = False
            Me.tbxSearchValue.Focus()
            Me.tbxSearchValue.SelectAll()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing List View", Me.Name.ToString)
        End Try
    End Sub


    Private Sub tbxSearchValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxSearchValue.KeyDown
        ' A key value of 40 moves focus into the list. The search box's LostFocus then sets
        ' EnterType to "LOADCUST", so cmdSearch2 confirms the selection from there on.
        If e.KeyValue = 40 Then
            lstviewCustomers.Focus()
        End If
    End Sub

    Private Sub lstviewCustomers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstviewCustomers.KeyDown
        ' A key value of 37 in the list sends focus back to the search box and selects its text,
        ' and the box's GotFocus sets EnterType back to "SEARCH".
        If e.KeyValue = 37 Then
            Me.tbxSearchValue.Focus()
            Me.tbxSearchValue.SelectAll()
        End If
    End Sub

End Class
