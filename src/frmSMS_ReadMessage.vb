' Shows the customer who sent an SMS. GetCustDetails takes a cell number and strips the configured
' international prefix. It then finds the customer whose stored cell number ends in the remaining
' digits, and fills the labels and the photo box. On load the form applies XP styling and then
' SetColourScheme, which reads its colours from Video_Junky.config in the startup folder. When no
' customer matches, the details group is disabled and the form shrinks.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Sql
Public Class frmSMS_ReadMessage

    Private Sub frmSMS_ReadMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub frmSMS_ReadMessage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

#Region "Colour Scheme"
    ''' <summary>
    ''' Acts only when EnableColourScheme is exactly "TRUE". BlendDir must equal one of the four
    ''' names below, or the panel blend is left as it was. Any error, such as a colour string
    ''' FromHtml cannot parse, is passed to AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim clsConfig As New clsConfigSettingClass
            Dim str_BlendDir As String
            clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(clsConfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                Dim CTL As Control
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them are not visited.
                For Each CTL In Me.BlendPanel1.Controls
                    CTL.ForeColor = ColorTranslator.FromHtml(clsConfig.MyGet("FontColour"))
                Next
                str_BlendDir = clsConfig.MyGet("BlendDir")
                If str_BlendDir = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendHorizontal, _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf str_BlendDir = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendVertical, _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf str_BlendDir = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendForwardDiagonal, _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf str_BlendDir = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendBackwardDiagonal, _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), _
                                                               ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source.ToString(), "Setting Colour Scheme", _
                     Me.Name.ToString())
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Holds the photo currently shown in picCustPhoto; it is disposed before a new one replaces
    ''' it.
    ''' </summary>
    Private m_Bitmap As Bitmap
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        If Not (m_Bitmap Is Nothing) Then m_Bitmap.Dispose()
        ' Reading all bytes first means the file is closed straight away, so it can be changed or
        ' deleted while the photo is on screen.
        Dim bm_from_file As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        ' Copying into a new bitmap lets the one built from the stream be disposed at once.
        m_Bitmap = New Bitmap(bm_from_file.Width, bm_from_file.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)

        gr.DrawImage(bm_from_file, 0, 0, bm_from_file.Width, bm_from_file.Height)
        gr.Dispose()

        bm_from_file.Dispose()

        Me.picCustPhoto.Image = m_Bitmap
    End Sub

    Friend Sub GetCustDetails(ByVal CellNo As String)
        Try
            Dim clsConfig As New clsConfigSettingClass
            clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            Dim strPrefixIntFormat As String = clsConfig.MyGet("InternationalFormat")
            ' CInt throws if MaxCellChar is not numeric; the Catch below reports it.
            Dim dintCellChar As Integer = CInt(clsConfig.MyGet("MaxCellChar"))
            ' Example: prefix "+27" and MaxCellChar 12 give dintLength 9, so "+27821234567"
            ' becomes "821234567" and is compared with the last 9 characters of CUST_CELL_TEL.
            Dim dintLength As Integer = dintCellChar - strPrefixIntFormat.Length
            ' Replace removes every occurrence of the prefix, not only a leading one.
            CellNo = CellNo.Replace(strPrefixIntFormat, "")
            ' The integer length is built into the SQL text, while the cell number is bound
            ' through the ? placeholder; OleDb binds placeholders by position, not by the
            ' parameter's name.
            Dim SQLQuery As String = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, Right([CUST_CELL_TEL],9) AS Expr1, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_PHOTO  FROM VJ_CUSTOMERS " & _
                                 " WHERE (Right([CUST_CELL_TEL]," & dintLength & ") = ? )"
            Dim dtaCust As New Data.OleDb.OleDbDataAdapter(SQLQuery, VJDBConn)
            dtaCust.SelectCommand.Parameters.AddWithValue("@CellNo", CellNo)
            Dim dsCust As New DataSet
            dtaCust.Fill(dsCust)
            If dsCust.Tables(0).Rows.Count > 0 Then
                ' This value is joined directly in front of CUST_PHOTO to build the photo path. If
                ' that file does not exist, the picture is left unchanged.
                Dim cust_located As String = GetConSet("1")
                ' Every pass reads Rows(0), so when several customers match, the first row's
                ' details are the ones shown.
                For i As Integer = 0 To dsCust.Tables(0).Rows.Count - 1
                    Me.lblAccountHolder.Text = NullHelper(dsCust.Tables(0).Rows(0).Item("CUST_NAME")) & " " & NullHelper(dsCust.Tables(0).Rows(0).Item("CUST_SURNAME"))
                    Me.lblRefNo.Text = dsCust.Tables(0).Rows(0).Item("CUST_REF")
                    Me.lblAddress.Text = NullHelper(dsCust.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                    Me.lblIDNO.Text = NullHelper(dsCust.Tables(0).Rows(0).Item("CUST_ID_NO"))
                    If IO.File.Exists(CType(cust_located & dsCust.Tables(0).Rows(0).Item("CUST_PHOTO"), String)) Then
                        LoadUnlockedPhoto(CType(cust_located & dsCust.Tables(0).Rows(0).Item("CUST_PHOTO"), String))
                    End If
                Next
                Exit Sub
            Else
                ' No match: the group is disabled and retitled, and the form shrinks to 488 by
                ' 200.
                Me.grpCustDetails.Enabled = False
                Me.grpCustDetails.Text = "No Customer Found"
                Me.Size = New System.Drawing.Size(488, 200)
                Exit Sub
            End If
        Catch ex As Exception
            ' Database or config errors are reported rather than thrown, so the form stays open
            ' with whatever was filled in before the error.
            AppErrors(ex.Message, ex.Source, "Loading customers details", Me.Name.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Closing runs the empty Closing handler, which cancels nothing.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
