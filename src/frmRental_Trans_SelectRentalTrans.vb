#Region " Imports "
Imports System.drawing
Imports System.windows.Forms
Imports System.data.OleDb

Imports System.ComponentModel
Imports NETXP.Controls.Bars
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CrystalDecisions.Windows.Forms
#End Region

Partial Public Class frmRental_Trans_SelectRentalTrans

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' On load, the form styles itself, applies the optional colour scheme and then fills the list
    ''' of rentals still out, so the list is ready before the user can double-click a row.
    ''' </summary>
    Private Sub frmRental_Trans_SelectRentalTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SubMain.StyleXP(Me)

        'Set the colour scheme if necessary 
        SetColourScheme()

        LoadAllTransactions()

    End Sub
    Private Sub frmRental_Trans_SelectRentalTrans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Friend Sub SetColourScheme()
        'Set the colour scheme if necessary 

        Try

            Dim objConfig As New clsConfigSettingClass

            ' Settings are read from a config file in the application's startup folder, so the
            ' result depends on where the executable is run from.
            objConfig.DocumentName = Application.StartupPath + "\Video_Junky.config"

            ' The colour scheme only applies when the setting equals the exact text "TRUE"; any
            ' other value, including a missing one, leaves the form's default look.
            If objConfig.MyGet("EnableColourScheme") = "TRUE" Then

                If objConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    '*********************************
                    'Set 'Tool Bar' colour
                    '*********************************
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True

                    ' ColorTranslator.FromHtml turns an HTML-style value such as "#336699" into
                    ' red 51, green 102, blue 153; a value it cannot parse throws, and the Catch
                    ' below reports it.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objConfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Refresh repaints the form so the toolbar colour change shows at once.
                Me.Refresh()

            End If


        Catch ex As Exception

            ' Any failure here is reported through the shared error routine instead of stopping
            ' the form from opening.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Fills the list view with one row per transaction that has at least one item with status
    ''' 'OUT'. The column order here is the order the double-click handler reads back by sub-item
    ''' index.
    ''' </summary>
    Private Sub LoadAllTransactions()
        SubMain.WaitCursor()

        Try

            'Load the ListView with all open transactions...

            'Lets load the transactions...
            Dim commDB As OleDbDataAdapter
            Dim ds As DataSet
            Dim sqlSelect As String
            Dim rowDB As Integer

            'SELECT Query...
            sqlSelect = "SELECT  VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, " & _
              "VJ_CUSTOMERS.CUST_NAME, " & _
              "VJ_CUSTOMERS.CUST_SURNAME, " & _
              "VJ_CUSTOMERS.CUST_ID_NO, " & _
              "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, " & _
              "VJ_RENTAL_TRANS_HEADER.TAX_AMT, " & _
              "VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, " & _
              "VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
              "VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, " & _
              "VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
              "VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
              "VJ_CUSTOMERS.CUST_REF  " & _
              "FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) " & _
              "LEFT JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  " & _
              "GROUP BY VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, " & _
              "VJ_CUSTOMERS.CUST_NAME, " & _
              "VJ_CUSTOMERS.CUST_SURNAME, " & _
              "VJ_CUSTOMERS.CUST_ID_NO, " & _
              "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, " & _
              "VJ_RENTAL_TRANS_HEADER.TAX_AMT, " & _
              "VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, " & _
              "VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
              "VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, " & _
              "VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
              "VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
              "VJ_CUSTOMERS.CUST_REF  " & _
              "HAVING(((VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS) = 'OUT')) " & _
              "ORDER BY VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE"


            'initialise the adapter
            commDB = New OleDbDataAdapter(sqlSelect, VJDBConn)
            ds = New DataSet

            ' Fill opens and closes the shared connection itself if it is not already open, and
            ' puts the results in table 0.
            commDB.Fill(ds)

            ' With no matching transactions, the list stays empty and no error is raised.
            If ds.Tables(0).Rows.Count > 0 Then
                For rowDB = 0 To ds.Tables(0).Rows.Count - 1

                    ' The new item is later found as Items.Item(rowDB), which matches only while
                    ' the list view starts out empty; this routine is called once, from Load.
                    Me.lstviewRentalTrans.Items.Add(ds.Tables(0).Rows(rowDB).Item("RENTL_TRANS_ID"))
                    ' Sub-items are added in a fixed order: 1 rented date, 2 name, 3 surname, 4
                    ' payment type, 5 tax, 6 total, 7 last updated by, 8 last updated date, 9
                    ' customer reference.
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(Format(ds.Tables(0).Rows(rowDB).Item("RENTED_DTE"), "dd/MM/yy"))
                    ' Only the name fields go through NullHelper; the other columns are passed to
                    ' the list view as they come from the row.
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(NullHelper(ds.Tables(0).Rows(rowDB).Item("CUST_NAME")))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(NullHelper(ds.Tables(0).Rows(rowDB).Item("CUST_SURNAME")))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(ds.Tables(0).Rows(rowDB).Item("PAYMENT_TYPE"))
                    ' FormatCurrency with two decimals and -2 (use the system default) for the
                    ' leading digit, parentheses and digit grouping gives, for 12.5, the local
                    ' currency form such as 12.50 with its symbol.
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(FormatCurrency(ds.Tables(0).Rows(rowDB).Item("TAX_AMT"), 2, -2, -2, -2))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(FormatCurrency(ds.Tables(0).Rows(rowDB).Item("TOTAL_AMOUNT"), 2, -2, -2, -2))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(ds.Tables(0).Rows(rowDB).Item("LAST_UPD_PSN"))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(Format(ds.Tables(0).Rows(rowDB).Item("LAST_UPD_DTE"), "dd/MM/yy HH:mm"))
                    Me.lstviewRentalTrans.Items.Item(rowDB).SubItems.Add(ds.Tables(0).Rows(rowDB).Item("CUST_REF"))

                Next
            End If

        Catch ex As Exception

            'Handle the error.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Loading Open Transactions", Me.Name.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when no item of the transaction has status 'IN'. When a returned item is
    ''' found, it also shows the error message itself, so callers only act on the result.
    ''' </summary>
    Private Function IsAllItemsOut(ByVal RentalTransID As String) As Boolean
        '*********************************************************************
        'Purpose: Check if all items in a particular transaction is OUT
        '*********************************************************************
        Dim commDB As OleDbDataAdapter
        Dim ds As DataSet
        Dim sqlSelect As String


        'SELECT Query...
        sqlSelect = "SELECT VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS  FROM VJ_RENTAL_TRANS_ITEMS  WHERE (VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID = ? ) AND (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'IN' )"

        'initialise the adapter
        commDB = New OleDbDataAdapter(sqlSelect, VJDBConn)
        ' OleDb parameters are matched by position, not by name, so this single value fills the
        ' one "?" in the query.
        commDB.SelectCommand.Parameters.AddWithValue("?", RentalTransID)
        ds = New DataSet

        commDB.Fill(ds)

        'Return false if all items are not returned
        If ds.Tables(0).Rows.Count > 0 Then
            ' Any one 'IN' row is enough to block the void; for example, a transaction with three
            ' items and one returned gets here.
            MessageBox.Show("You cannot void this transaction, there are returns on the this transaction." & ControlChars.CrLf & ControlChars.CrLf & _
                            "You need to un-return these items to void this transaction.", _
                            "Video Junky: Void Rental Transaction", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False
        Else
            Return True
        End If

    End Function
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking an open transaction opens the void form for it, but only after checking that
    ''' none of its items has been returned.
    ''' </summary>
    Private Sub lstviewRentalTrans_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewRentalTrans.DoubleClick

        SubMain.WaitCursor()

        Try

            Dim frmVoid As frmRental_Trans_VoidRentalTrans

            'Add selected transaction if only there is an item selected...

            If Me.lstviewRentalTrans.SelectedItems.Count > 0 Then

                ' The void form is created before the check, but it is only set up and shown when
                ' the check passes; otherwise the user just sees the message from IsAllItemsOut.
                frmVoid = New frmRental_Trans_VoidRentalTrans

                'If the transaction is returned or partially returned
                'the voiding of the transaction is prohibited :-

                If IsAllItemsOut(Me.lstviewRentalTrans.SelectedItems.Item(0).Text) Then

                    With frmVoid

                        ' The void form opens as a child window of the main application window.
                        .MdiParent = SubMain.MainForm

                        ' The sub-item indexes below must stay in step with the order columns are
                        ' added in LoadAllTransactions.
                        .lblRentedDTE.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(1).Text
                        .lblName.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(2).Text
                        .lblSurname.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(3).Text
                        .lblPaymentType.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(4).Text
                        .lblTax.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(5).Text
                        .lblTotal.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(6).Text
                        .lblTransNo.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).Text
                        ' The last-updated person and date columns are shown on the void form as
                        ' the creator and created date.
                        .lblCreatedBy.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(7).Text
                        .lblCreatedDTE.Text = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(8).Text
                        ' The customer reference is kept on the void form and also passed straight
                        ' to LoadCustDetails, and LoadTransAction is given the transaction number
                        ' from the item's main text, so both loads finish before the form is
                        ' shown.
                        .CustRef = Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(9).Text

                        .LoadCustDetails(Me.lstviewRentalTrans.SelectedItems.Item(0).SubItems(9).Text)
                        .LoadTransAction(Me.lstviewRentalTrans.SelectedItems.Item(0).Text)

                        .Show()

                        ' This selection form closes once the void form is open, so voiding
                        ' another transaction means reopening the selection list.
                        Me.Close()

                    End With

                End If

            End If

        Catch ex As Exception

            ' An error in any step is reported with this context text, and the selection form
            ' stays open.
            SubMain.AppErrors(ex.Message, ex.Source.ToString, "Open Transaction Selected", Me.Name.ToString)

        End Try

    End Sub
End Class
