''' <summary>
''' Lists the sale headers recorded on one date and lets the user pick a sale to void. Loading the
''' form applies the configured colour scheme and then fills the list with today's sales. Changing
''' the date picker reloads the list for the new date. Double-clicking a row opens the void-sale
''' form for that sale's ID and closes this picker. Dates reach LoadTransactions as "dd/MM/yyyy"
''' strings and are parsed back with the same pattern.
''' </summary>
Public Class frmVoidTrans_SelectSaleTrans

#Region "Constructor"

    Private Sub frmVoidTrans_SelectSaleTrans_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        Call SetColourScheme()

        ' The date is formatted with the exact pattern that LoadTransactions parses with, so the
        ' two patterns must stay in step.
        LoadTransactions(Format(Today(), "dd/MM/yyyy"))


    End Sub

    Private Sub frmVoidTrans_SelectSaleTrans_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


    End Sub
#End Region

#Region "Set Colour"
    ''' <summary>
    ''' Reads Video_Junky.config from the startup folder and restyles the form only when
    ''' EnableColourScheme is exactly "TRUE"; any other value leaves the designer colours in place.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objSettings As New clsConfigSettingClass
            Dim iX As Control
            objSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If objSettings.MyGet("EnableColourScheme") = "TRUE" Then
                'Change Toolbar Background Colour
                If objSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' Colour settings go through ColorTranslator.FromHtml, so they may be HTML hex
                    ' codes such as "#336699" or known colour names.
                    CommandBar1.BackColor = Drawing.ColorTranslator.FromHtml(objSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                For Each iX In BlendPanel1.Controls
                    'Update all the controls with the new colour scheme
                    iX.ForeColor = Drawing.ColorTranslator.FromHtml(objSettings.MyGet("FontColour"))
                Next
                ' A BlendDir value other than these four names matches no case and leaves the
                ' panel's current blend unchanged.
                Select Case objSettings.MyGet("BlendDir")
                    Case "Horizontal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "Vertical" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(objSettings.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(objSettings.MyGet("EndColour")))
                End Select
                Refresh()
            End If
        Catch ex As Exception
            ' Any failure, such as a missing config file or an unreadable colour string, is
            ' reported through AppErrors, and the remaining styling steps are skipped.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Load Transactions Into List"
    ''' <summary>
    ''' Fills the list with one row per sale header whose SALE_DATE equals the given day, showing
    ''' amounts as currency and dates in short form.
    ''' </summary>
    Private Sub LoadTransactions(ByVal SaleDate As String)
        WaitCursor()
        Try
            Dim DS As DataSet
            Dim iX As Integer
            ' Clearing first makes a new date replace the rows rather than append to them, and
            ' keeps item index iX aligned with row index iX below.
            lstviewSaleTrans.Items.Clear()
            OleDA_Sales.SelectCommand.Connection = VJDBConn
            OleDA_Sales.SelectCommand.CommandText = "SELECT  LAST_UPD_DTE, LAST_UPD_PSN, PAYMENT_TYPE, SALE_DATE, " & _
                "SALE_ID, SUBTOTAL, TAX, TOTAL_AMOUNT  FROM VJ_PROD_SALES_HEADER  WHERE (SALE_DATE = ?)"
            ' The designer types this parameter as DBDate; here the "dd/MM/yyyy" string is read
            ' back day-first into a date, so Jet matches SALE_DATE against a date value.
            OleDA_Sales.SelectCommand.Parameters(0).OleDbType = OleDb.OleDbType.Date
            ' ParseExact throws if the string does not match the pattern; the Catch block below
            ' then reports the error and leaves the list empty.
            OleDA_Sales.SelectCommand.Parameters(0).Value = DateTime.ParseExact(SaleDate, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture)
            DS = New DataSet
            OleDA_Sales.Fill(DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For iX = 0 To DS.Tables(0).Rows.Count - 1
                    ' The SALE_ID becomes the item text, which the double-click handler passes to
                    ' the void form.
                    lstviewSaleTrans.Items.Add(DS.Tables(0).Rows(iX).Item("SALE_ID"))
                    With lstviewSaleTrans
                        ' Subitems are added in a fixed order, so they must match the order of the
                        ' list view's columns.
                        .Items(iX).SubItems.Add(Format(DS.Tables(0).Rows(iX).Item("SALE_DATE"), "dd/MM/yy"))
                        .Items(iX).SubItems.Add(NullHelper(DS.Tables(0).Rows(iX).Item("PAYMENT_TYPE")))
                        ' FormatCurrency uses the current culture's symbol with two decimals, so a
                        ' stored 12.5 is shown as 12.50 with that symbol.
                        .Items(iX).SubItems.Add(FormatCurrency(DS.Tables(0).Rows(iX).Item("SUBTOTAL"), 2))
                        .Items(iX).SubItems.Add(FormatCurrency(DS.Tables(0).Rows(iX).Item("TAX"), 2))
                        .Items(iX).SubItems.Add(FormatCurrency(DS.Tables(0).Rows(iX).Item("TOTAL_AMOUNT"), 2))
                        .Items(iX).SubItems.Add(NullHelper(DS.Tables(0).Rows(iX).Item("LAST_UPD_PSN")))
                        .Items(iX).SubItems.Add(Format(DS.Tables(0).Rows(iX).Item("LAST_UPD_DTE"), "dd/MM/yy HH:mm"))
                    End With
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Open Transactions", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Close Form"
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Select Transactions"

    ''' <summary>
    ''' Acts only when a row is selected. It loads the sale's header and then its lines into a new
    ''' void form, shows that form as a child of MainForm and closes this picker.
    ''' </summary>
    Private Sub lstviewRentalTrans_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewSaleTrans.DoubleClick
        WaitCursor()
        Try
            Dim TransactionForm As frmVoidTrans_VoidSaleTrans
            If lstviewSaleTrans.SelectedItems.Count > 0 Then
                TransactionForm = New frmVoidTrans_VoidSaleTrans
                With TransactionForm
                    .MdiParent = MainForm
                    .LoadTransactionHeader(lstviewSaleTrans.SelectedItems(0).Text)
                    .LoadTransAction(lstviewSaleTrans.SelectedItems(0).Text)
                    .Show()
                    Me.Close()
                End With
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Open Transaction Selected", Me.Name.ToString)
        End Try
    End Sub

#End Region

    Private Sub dtpDateFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDateFilter.ValueChanged
        ' .Date drops the time part, so only the chosen day is passed to the query.
        LoadTransactions(Format(dtpDateFilter.Value.Date, "dd/MM/yyyy"))

    End Sub
End Class
