' Draws two sample barcode label sheets, one from each PrintDocument's PrintPage handler, so the
' user can check layout settings before printing real labels. Both handlers build fonts from the
' form's font, size and style choices and draw a fixed header. They then lay out six sample labels
' in two rows of three, taking the column x positions and row spacing from numeric controls.
' Format 1 draws a barcode with an optional caption; format 2 also boxes each label and adds store
' details read from VJ_STORE_INFO through OLE DB. Errors go to AppErrors, and Finally blocks
' release the fonts and the connection.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Drawing.Printing


Partial Public Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Renders format 1. HasMorePages is never set, so the job stays one page.
    ''' </summary>
    Private Sub printDoc_Format1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Format1.PrintPage

        ' Fonts start as Nothing so the Finally block can dispose only those actually created
        ' before any exception.
        Dim fontbc As Font = Nothing
        Dim bcf1 As Font = Nothing
        Dim titleF1 As Font = Nothing
        Try
            fontbc = New Font("James Fajardo", 24)

            'Selected Fonts 
            bcf1 = New Font(tbxF1BarcodeFont.Text, Convert.ToSingle(tbxF1BCSize.Value), _
                            GetFontStyle(tbxF1BC_FontStyle.Text))
            titleF1 = New Font(tbxF1TitleFont.Text, Convert.ToSingle(tbxF1TitleSize.Value), _
                        GetFontStyle(tbxF1Title_FontStyle.Text))

            ' This is a reference to the document's own settings, so changing Margins.Bottom below
            ' alters the PrintDocument itself, not a copy for this page.
            Dim DefaultSettings As PageSettings = Me.printDoc_Format1.DefaultPageSettings
            ' The usable height and width are worked out before Margins.Bottom is changed, so they
            ' use the earlier bottom margin.
            Dim iPageHeight As Integer = DefaultSettings.PaperSize.Height - DefaultSettings.Margins.Top - DefaultSettings.Margins.Bottom
            Dim iPageWidth As Integer = DefaultSettings.PaperSize.Width - DefaultSettings.Margins.Left - DefaultSettings.Margins.Right
            Dim iMarginLeft As Int32 = DefaultSettings.Margins.Left 'X position
            Dim iMarginTop As Int32 = DefaultSettings.Margins.Top 'Y Position
            DefaultSettings.Margins.Bottom = 900 'Prevent spill over of info to next page.

            ' In landscape the paper is turned, so the usable height and width trade places.
            If printDoc_Format1.DefaultPageSettings.Landscape = True Then
                Dim tmp As Int32 = iPageHeight
                iPageHeight = iPageWidth
                iPageWidth = tmp
            End If

            '***Begin Print Job***
            e.Graphics.DrawString("Video Junky 2006  - ", fontbc, Brushes.Red, 20, 15)
            e.Graphics.DrawString("Barcode Label Maker", fontbc, Brushes.Gray, 180, 15)

            Dim PenBlk As New Pen(Color.Black)
            Dim iStart_x As Int32 = Convert.ToInt32(numF1L1_StartPos_x.Value) ' vary start position X & Y.
            Dim iStart_y As Int32 = Convert.ToInt32(numF1L1_StartPos_y.Value)
            Dim iColumn As Int32 = 0
            Dim iCount As Int32

            ' Six labels in total. iColumn cycles 1, 2, 3, then resets to 0, so labels 0 to 2 use
            ' the L1, L2 and L3 x positions and labels 3 to 5 repeat them on the next row.
            For iCount = 0 To 5
                iColumn = iColumn + 1
                ' All three columns share the single row y taken from numF1L1_StartPos_y; only x
                ' varies per column.
                Select Case iColumn
                    Case 1
                        iStart_x = Convert.ToInt32(numF1L1_StartPos_x.Value)
                    Case 2
                        iStart_x = Convert.ToInt32(numF1L2_StartPos_x.Value)
                    Case 3
                        iStart_x = Convert.ToInt32(numF1L3_StartPos_x.Value)
                        iColumn = 0
                End Select

                ' The barcode text wraps the sample tag in asterisks; the caption below draws the
                ' tag without them.
                e.Graphics.DrawString("*VJ100" & iCount & "*", bcf1, Brushes.Black, iStart_x, iStart_y)

                Dim sb As New System.Text.StringBuilder

                ' The caption always begins with a space, even when neither checkbox is ticked.
                sb.Append(" ")
                If chbF1ShowTagNo.Checked Then
                    sb.Append("VJ100" & iCount)
                End If
                If chbF1ShowTitle.Checked Then
                    ' The comma separator goes in only when both parts are shown, e.g. label 2
                    ' with both ticked gives " VJ1002, King Kong - 2".
                    If chbF1ShowTagNo.Checked Then
                        sb.Append(", ")
                    End If
                    sb.Append("King Kong - " & iCount)
                End If
                ' The caption sits numF1TitleSpace below the barcode's top, at the same x.
                e.Graphics.DrawString(sb.ToString, titleF1, Brushes.Black, iStart_x, iStart_y + numF1TitleSpace.Value)

                ' iColumn is 0 only after the third column is drawn, so y moves down by
                ' numF1LabelHorSpacing once per row of three.
                If iColumn = 0 Then
                    iStart_y = iStart_y + numF1LabelHorSpacing.Value
                End If

            Next

        Catch ex As Exception
            ' Any failure, including a font that cannot be created from the chosen name or style,
            ' is reported here and the rest of the page is left undrawn.
            AppErrors(ex.Message, ex.Source.ToString, "Drawing Barcode Label page", Me.Name.ToString)
        Finally
            If fontbc IsNot Nothing Then fontbc.Dispose()
            If bcf1 IsNot Nothing Then bcf1.Dispose()
            If titleF1 IsNot Nothing Then titleF1.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Renders format 2. It opens a database connection on every page render, because the store
    ''' details come from the database.
    ''' </summary>
    Private Sub printDoc_Format2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc_Format2.PrintPage
        ' Created before the Try so the Finally block can always call Close, even if opening or
        ' the query fails.
        Dim cnsb2 As New OleDbConnection
        Dim fontbc As Font = Nothing
        Dim bcf2 As Font = Nothing
        Dim textF2 As Font = Nothing
        Try
            fontbc = New Font("James Fajardo", 24)

            'Selected Fonts 
            bcf2 = New Font(tbxF2BarcodeFont.Text, Convert.ToSingle(tbxF2BCSize.Value), _
                            GetFontStyle(tbxF2BC_FontStyle.Text))
            textF2 = New Font(tbxF2TextFont.Text, Convert.ToSingle(tbxF2TextSize.Value), _
                        GetFontStyle(tbxF2Text_FontStyle.Text))

            Dim DefaultSettings As PageSettings = Me.printDoc_Format2.DefaultPageSettings
            Dim iPageHeight As Integer = DefaultSettings.PaperSize.Height - DefaultSettings.Margins.Top - DefaultSettings.Margins.Bottom
            Dim iPageWidth As Integer = DefaultSettings.PaperSize.Width - DefaultSettings.Margins.Left - DefaultSettings.Margins.Right
            Dim iMarginLeft As Int32 = DefaultSettings.Margins.Left 'X position
            Dim iMarginTop As Int32 = DefaultSettings.Margins.Top 'Y Position
            DefaultSettings.Margins.Bottom = 900 'Prevent spill over of info to next page.

            If printDoc_Format2.DefaultPageSettings.Landscape = True Then
                Dim tmp As Int32 = iPageHeight
                iPageHeight = iPageWidth
                iPageWidth = tmp
            End If

            'Begin Print Job
            e.Graphics.DrawString("Video Junky 2006  - ", fontbc, Brushes.Red, 20, 15)
            e.Graphics.DrawString("Barcode Label Maker", fontbc, Brushes.Gray, 180, 15)

            Dim PenBlk As New Pen(Color.Gray, 2)
            Dim iStart_x As Int32 = Convert.ToInt32(numF2L1_StartPos_x.Value) 'vary start position X & Y.
            Dim iStart_y As Int32 = Convert.ToInt32(numF2L1_StartPos_y.Value)
            Dim iColumn As Int32 = 0
            Dim iCount As Int32
            '***Vary Label Spacing	
            Dim lblX As Single
            Dim lblY As Single

            'Start Fetching Info of Store to use layout again - date 27-05-06; Time 02:57a

            'Get Store Info
            Dim StoreName As String
            Dim Address As String
            Dim ContactName As String
            Dim ContactTel As String

            Dim SQLcnsb As String
            ' The data source and password both come from SubMain.GetConSet settings.
            cnsb2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & SubMain.GetConSet(10) & _
                                ";Jet OLEDB:Database Password=" & SubMain.GetConSet(3) & ";"
            cnsb2.Open()

            SQLcnsb = "SELECT * FROM VJ_STORE_INFO"
            Dim sim_cmd As New OleDbDataAdapter(SQLcnsb, cnsb2)
            Dim dsSet As New DataSet()
            sim_cmd.Fill(dsSet)
            ' Only the first row of VJ_STORE_INFO is used; any others are ignored.
            If dsSet.Tables(0).Rows.Count > 0 Then

                StoreName = SubMain.NullHelper(dsSet.Tables(0).Rows(0).Item("STORE_NAME"))
                Address = SubMain.NullHelper(dsSet.Tables(0).Rows(0).Item("ADDRESS"))
                ContactName = SubMain.NullHelper(dsSet.Tables(0).Rows(0).Item("CONTCT_PSN"))
                ContactTel = SubMain.NullHelper(dsSet.Tables(0).Rows(0).Item("CELL_TEL"))
            Else
                ' With no store row the handler leaves early. The header is already drawn, and
                ' Finally still closes the connection and disposes the fonts.
                MessageBox.Show("Your store's details are missing. Please insert your store's information.", _
                                "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            '*** Spacing variables used to vary layout 
            Dim YBCTitle As Int32 = Convert.ToInt32(numF2TitleSpacing.Value)
            ' Each offset adds its own spacing to the one above it, so the offsets stack from the
            ' label's top. With title 5, tag 10 and barcode 15, the title sits at 5, the tag at 15
            ' and the barcode at 30, and the shop name then adds its spacing to 30.
            Dim YBCTag As Int32 = Convert.ToInt32(numF2TagSpacing.Value + YBCTitle)
            Dim YBC As Int32 = Convert.ToInt32(numF2BCSpacing.Value + YBCTag)
            Dim YShopName As Int32 = Convert.ToInt32(numF2ShopNameSpacing.Value + YBC)
            Dim YAddress As Int32 = Convert.ToInt32(numF2AddressSpacing.Value + YShopName)
            Dim YContactPsn As Int32 = Convert.ToInt32(numF2ContactPsnSpacing.Value + YAddress)
            Dim YContactTel As Int32 = Convert.ToInt32(numF2ContactTelSpacing.Value + YContactPsn)


            '*** Label size 
            For iCount = 0 To 5
                ' Same three-column cycle as format 1: six labels, two rows of three.
                iColumn = iColumn + 1
                Select Case iColumn
                    Case 1
                        iStart_x = Convert.ToInt32(numF2L1_StartPos_x.Value)
                    Case 2
                        iStart_x = Convert.ToInt32(numF2L2_StartPos_x.Value)
                    Case 3
                        iStart_x = Convert.ToInt32(numF2L3_StartPos_x.Value)
                        iColumn = 0
                End Select

                lblX = Convert.ToSingle(numF2_lblWidth.Value)
                lblY = Convert.ToSingle(numF2_lblHeight.Value)
                Dim PenBoxLight As New Pen(Color.Gray)
                ' Draws a light gray box of the chosen width and height around each label at its
                ' top-left corner.
                e.Graphics.DrawRectangle(PenBoxLight, iStart_x, iStart_y, lblX, lblY)
                PenBoxLight.Dispose()


                Dim Sf = New StringFormat()
                ' Any text other than the three listed leaves the StringFormat's default
                ' alignment, Near.
                Select Case cmbF2TextAlign.Text
                    Case "Centre"
                        Sf.Alignment = StringAlignment.Center
                    Case "Left"
                        Sf.Alignment = StringAlignment.Near
                    Case "Right"
                        Sf.Alignment = StringAlignment.Far
                End Select

                ' The barcode gets its own alignment, separate from the text lines.
                Dim SFBV = New StringFormat()
                Select Case cmbF2BCAlign.Text
                    Case "Centre"
                        SFBV.Alignment = StringAlignment.Center
                    Case "Left"
                        SFBV.Alignment = StringAlignment.Near
                    Case "Right"
                        SFBV.Alignment = StringAlignment.Far
                End Select

                ' Each line is drawn into a rectangle the width of the label, moved down by its
                ' stacked offset, so alignment and wrapping happen within the label width.
                Dim rMV = New RectangleF(iStart_x, iStart_y + YBCTitle, lblX, lblY)
                Dim rBV = New RectangleF(iStart_x, iStart_y + YBCTag, lblX, lblY)
                Dim rBVbc = New RectangleF(iStart_x, iStart_y + YBC, lblX, lblY)
                Dim rShop = New RectangleF(iStart_x, iStart_y + YShopName, lblX, lblY)
                Dim rAdd = New RectangleF(iStart_x, iStart_y + YAddress, lblX, lblY)
                Dim rMPsn = New RectangleF(iStart_x, iStart_y + YContactPsn, lblX, lblY)
                Dim rMPTel = New RectangleF(iStart_x, iStart_y + YContactTel, lblX, lblY)

                e.Graphics.DrawString("King Kong-" & iCount, textF2, Brushes.Black, rMV, Sf)
                e.Graphics.DrawString("VJ100" & iCount, textF2, Brushes.Black, rBV, Sf)
                e.Graphics.DrawString("*VJ100" & iCount & "*", bcf2, Brushes.Black, rBVbc, SFBV)

                'Vary their position (SImply use numeric both bc, Text)
                e.Graphics.DrawString(StoreName, textF2, Brushes.Black, rShop, Sf)
                ' Store fields pass through SubMain.NullHelper when read, so the values come from
                ' that helper rather than straight from the database.
                e.Graphics.DrawString(Address, textF2, Brushes.Black, rAdd, Sf)
                e.Graphics.DrawString("Contact Person: " & ContactName, textF2, Brushes.Black, rMPsn, Sf)
                e.Graphics.DrawString("Contact Tel: " & ContactTel, textF2, Brushes.Black, rMPTel, Sf)
                'Advance to next point.
                If iColumn = 0 Then
                    ' Rows advance by numF2RowSpacing only after the third column, the same as in
                    ' format 1.
                    iStart_y = iStart_y + numF2RowSpacing.Value
                End If

            Next

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Drawing Barcode Label page", Me.Name.ToString)
        Finally
            ' Runs on every path, including the early exit when the store row is missing.
            cnsb2.Close()
            If fontbc IsNot Nothing Then fontbc.Dispose()
            If bcf2 IsNot Nothing Then bcf2.Dispose()
            If textF2 IsNot Nothing Then textF2.Dispose()
        End Try
    End Sub

End Class
