' Lets staff add authorised renters to one customer account, given by CustRef, and lists the
' renters already stored for it. Load applies the colour scheme and calls LoadRentersList. Typing
' a name and surname unlocks the photo and save buttons. A photo comes either from cmdBrowse,
' which copies a chosen image into the photo folder, or from the capture form: cmdCapturePhoto
' puts the expected relative path in the shared NewCustPhoto, and Activated picks the file up once
' it exists. Save inserts the row, reloads the list and locks the inputs until cmdAddNew resets
' them.
Imports System.IO

Public Class frmCustomers_AddAuthRenters
    ''' <summary>
    ''' Customer reference. It is written to every inserted row, filters the renter list, and must
    ''' be set before the form loads.
    ''' </summary>
    Public CustRef As String
    Public ARParentRef As String
    ''' <summary>
    ''' The bitmap currently shown in picAuthRentPhoto. LoadUnlockedPhoto disposes it before
    ''' replacing it.
    ''' </summary>
    Private m_Bitmap As Bitmap
    Private AddPhoto As frmCustomer_CapPhoto
    Public FormRef As String
    ''' <summary>
    ''' The count of MDI children open when the form loaded. It is appended to FormRef; for example,
    ''' with three children open, "Ann" "Lee" gives "New Customer: Ann Lee:3".
    ''' </summary>
    Public FormNum As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmCustomers_AddAuthRenters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        Me.Text = "Add Renters for: " & CustRef
        FormNum = MainForm.MdiChildren.Length()
        lblRefNo.Text = CustRef
        LoadRentersList()
    End Sub

    Private Sub frmCustomers_AddAuthRenters_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' NewCustPhoto is shared state set by cmdCapturePhoto. The check only runs while it
            ' differs from setting 13.
            If NewCustPhoto <> GetConSet(13) Then
                Dim ImagePath As String = GetConSet(1)
                picAuthRentPhoto.Refresh()
                ' The stored path is relative to the image root, so the two are joined. If the
                ' file does not exist yet, NewCustPhoto is kept so a later activation can try
                ' again.
                If File.Exists(ImagePath & NewCustPhoto) Then
                    LoadUnlockedPhoto(ImagePath & NewCustPhoto)
                    lblPhotoPath.Text = NewCustPhoto
                    ' Clearing NewCustPhoto makes the pick-up happen once. Later activations do
                    ' not reload the photo or overwrite lblPhotoPath.
                    NewCustPhoto = ""
                End If
            End If
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Giving The Add Authorized Renters Interface Focus", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim colourSettings As New clsConfigSettingClass
            Dim Ctrl As Control
            colourSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The string compare is exact and case-sensitive. Any value other than "TRUE",
            ' including a missing one, leaves the designer colours untouched.
            If colourSettings.MyGet("EnableColourScheme") = "TRUE" Then
                If colourSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = ColorTranslator.FromHtml(colourSettings.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Only the direct children of BlendPanel1 get the font colour. Controls nested
                ' deeper keep their own.
                For Each Ctrl In BlendPanel1.Controls
                    Ctrl.ForeColor = ColorTranslator.FromHtml(colourSettings.MyGet("FontColour"))
                Next
                ' A BlendDir value outside these four cases leaves the existing blend in place.
                Select Case colourSettings.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(colourSettings.MyGet("StartColour")), ColorTranslator.FromHtml(colourSettings.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(colourSettings.MyGet("StartColour")), ColorTranslator.FromHtml(colourSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(colourSettings.MyGet("StartColour")), ColorTranslator.FromHtml(colourSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(colourSettings.MyGet("StartColour")), ColorTranslator.FromHtml(colourSettings.MyGet("EndColour")))
                End Select
                Refresh()
            End If
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Save()
        WaitCursor()
        Try
            ' OleDb binds "?" placeholders by position and ignores parameter names. The
            ' AddWithValue calls below must stay in the same order as the column list.
            Dim mySelectQuery As New OleDb.OleDbCommand("INSERT INTO VJ_AUTH_RENTERS " _
             & "(CUST_REF,AUTH_NAME,AUTH_SURNAME,AUTH_CELL,AUTH_PHOTO,AUTH_PERNTL_CONTROL,LAST_UPD_PSN) " _
             & "VALUES (?,?,?,?,?,?,?)", VJDBConn)
            mySelectQuery.Parameters.AddWithValue("@CUST_REF", CustRef)
            mySelectQuery.Parameters.AddWithValue("@AUTH_NAME", tbxName.Text)
            mySelectQuery.Parameters.AddWithValue("@AUTH_SURNAME", tbxSurname.Text)
            mySelectQuery.Parameters.AddWithValue("@AUTH_CELL", tbxCellNo.Text)
            ' lblPhotoPath holds a path relative to the image root, or an empty string when no
            ' photo was chosen.
            mySelectQuery.Parameters.AddWithValue("@AUTH_PHOTO", lblPhotoPath.Text)
            mySelectQuery.Parameters.AddWithValue("@AUTH_PERNTL_CONTROL", cmbPG.Text)
            mySelectQuery.Parameters.AddWithValue("@LAST_UPD_PSN", CurrUser)
            Dim Count As Int16 = mySelectQuery.ExecuteNonQuery()
            ' The list is reloaded from the database, so the new renter appears with its photo.
            ' The inputs are then locked until cmdAddNew starts another entry. If the insert
            ' throws, none of these steps run and the fields stay editable.
            LoadRentersList()
            tbxName.Enabled = False
            tbxSurname.Enabled = False
            tbxCellNo.Enabled = False
            cmbPG.Enabled = False
            cmdAddNew.Enabled = True
            cmdSave.Enabled = False
            cmdSave2.Enabled = False
            cmdCapturePhoto.Enabled = False
            cmdBrowse.Enabled = False
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Saving Authorized Renter", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Closeform()
        WaitCursor()
        Close()
    End Sub

    ''' <summary>
    ''' Copies the file into a fresh bitmap and disposes the one read from disk, so GDI+ releases
    ''' its lock on the file. cmdBrowse can then save over the same path later. Any bitmap this
    ''' method loaded before is disposed once the new file is read.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        Dim bm_temp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
        m_Bitmap = New Bitmap(bm_temp.Width, bm_temp.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm_temp, 0, 0, bm_temp.Width, bm_temp.Height)
        gr.Dispose()
        bm_temp.Dispose()
        picAuthRentPhoto.Image = m_Bitmap
    End Sub

    Private Sub CheckName_Surname()
        WaitCursor()
        ' Both names are required. For example, a name of "Ann" with an empty surname keeps all
        ' four buttons disabled.
        If tbxName.Text = "" Or tbxSurname.Text = "" Then
            cmdCapturePhoto.Enabled = False
            cmdBrowse.Enabled = False
            cmdSave.Enabled = False
            cmdSave2.Enabled = False
        Else
            cmdCapturePhoto.Enabled = True
            cmdBrowse.Enabled = True
            cmdSave.Enabled = True
            cmdSave2.Enabled = True
        End If
    End Sub

    Friend Sub LoadRentersList()
        WaitCursor()
        Try
            Dim PhotoRoot As String
            PhotoRoot = GetConSet(1)
            ' Selects every renter row for this customer. CustRef is bound to the single "?"
            ' placeholder.
            Dim helper As New OleDb.OleDbDataAdapter("Select * From VJ_AUTH_RENTERS Where (CUST_REF = ?)", VJDBConn)
            helper.SelectCommand.Parameters.AddWithValue("@CUST_REF", CustRef)
            Dim helperset As New DataSet
            helper.SelectCommand.Connection = VJDBConn
            helper.Fill(helperset)
            Dim Photo As String
            Dim Name As String
            Dim Surname As String
            Dim Cell As String
            Dim PG As String
            ' With zero rows, the list view and image list are left as they were.
            If helperset.Tables(0).Rows.Count > 0 Then
                ' Both collections are cleared together and filled in the same order. This keeps
                ' item i paired with image i, which ImageIndex = i relies on.
                lstviewAuth_Renters.Items.Clear()
                imgList_Customers.Images.Clear()
                Dim i As Integer
                For i = 0 To helperset.Tables(0).Rows.Count - 1
                    Name = NullHelper(helperset.Tables(0).Rows(i).Item("AUTH_NAME"))
                    Surname = NullHelper(helperset.Tables(0).Rows(i).Item("AUTH_SURNAME"))
                    Photo = NullHelper(helperset.Tables(0).Rows(i).Item("AUTH_PHOTO"))
                    Cell = NullHelper(helperset.Tables(0).Rows(i).Item("AUTH_CELL"))
                    PG = NullHelper(helperset.Tables(0).Rows(i).Item("AUTH_PERNTL_CONTROL"))
                    Dim image As Bitmap
                    ' A photo file missing under the root falls back to the imgNoCustPhoto
                    ' picture. An existing one is read through a memory stream, so the file is not
                    ' left locked.
                    If File.Exists(PhotoRoot & Photo) = False Then
                        image = imgNoCustPhoto.Image
                    Else
                        image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PhotoRoot & Photo)))
                    End If
                    imgList_Customers.Images.Add(image)
                    lstviewAuth_Renters.Items.Add(Name & " " & Surname)
                    lstviewAuth_Renters.Items(i).ImageIndex = i
                    ' The sub-items fill the list view's second and third columns with the cell
                    ' number and parental-control value, in that order.
                    lstviewAuth_Renters.Items(i).SubItems.Add(Cell)
                    lstviewAuth_Renters.Items(i).SubItems.Add(PG)
                Next
            End If
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Loading Authorized Renters List", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
        CheckName_Surname()
    End Sub

    Private Sub tbxSurname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxSurname.TextChanged
        CheckName_Surname()
    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        Closeform()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Closeform()
    End Sub

    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Save()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            Dim ImagePath As String = GetConSet(1)
            'Show the dialog controlled by the open file dialog object
            'if the result of the dialog is OK by the user, load the chosen file name
            Dim m_Bitmap As Bitmap
            ' Cancelling the dialog does nothing.
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                'Check to see if there is already an open pic in the PictureBox, if there is release the object.
                If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
                Dim bm_temp As New Bitmap(OpenFileDialog1.FileName)
                m_Bitmap = New Bitmap(bm_temp.Width, bm_temp.Height)
                Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
                gr.DrawImage(bm_temp, 0, 0, bm_temp.Width, bm_temp.Height)
                gr.Dispose()
                'now that we've locked this image into memory we dispose of the temporary 
                'image, in this case the whole file will be copied into memory and then
                'released by the bm_temp object now
                bm_temp.Dispose()
                ' The target name is made from the name and surname with no separator. For
                ' example, "Ann" "Lee" gives root\Photos\Customers\AnnLee.jpg. Two renters with
                ' the same names share one file.
                If File.Exists(ImagePath & "\Photos\" & "Customers" & "\" & tbxName.Text & tbxSurname.Text & ".jpg") = True Then
                    Dim ans As DialogResult = MessageBox.Show("This method copies the selected file to the Video Junky file system." _
                    & vbCrLf & "This file already exists. Would you like to overwrite it?", "Video Junky Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    If ans = DialogResult.Cancel Then
                        ' Choosing Cancel leaves the existing file and the current preview
                        ' unchanged.
                        Exit Sub
                    End If
                End If
                Using photo As IO.Stream = IO.File.Create(ImagePath & "\Photos\" & "Customers" & "\" & tbxName.Text & tbxSurname.Text _
                & ".jpg")
                    ' The copy is always written as JPEG, whatever the format of the source file.
                    m_Bitmap.Save(photo, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
                m_Bitmap.Dispose()
                LoadUnlockedPhoto(ImagePath & "\Photos\" & "Customers" & "\" & tbxName.Text & tbxSurname.Text & ".jpg")
                ' Only the part relative to the root is stored. Save writes it, and
                ' LoadRentersList prefixes the root when it reads it back.
                lblPhotoPath.Text = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"
                Me.Refresh()
            End If
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Browsing For Photo", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdCapturePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapturePhoto.Click
        Try
            ' FormRef becomes this form's caption and is handed to the capture form as its
            ' ParentRef.
            FormRef = "New Customer: " & tbxName.Text & " " & tbxSurname.Text & ":" & FormNum
            Me.Text = FormRef
            ' The preview is reset to the file named by setting 13 until a captured photo is
            ' picked up in Activated.
            LoadUnlockedPhoto(GetConSet(13))
            ' This is the same relative-path form that cmdBrowse builds. Activated later joins it
            ' with the image root.
            NewCustPhoto = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"
            AddPhoto = New frmCustomer_CapPhoto
            AddPhoto.ParentRef = FormRef
            AddPhoto.Text = "Capture Customer Photo"
            AddPhoto.MdiParent = MainForm
            AddPhoto.Show()
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Loading Capture Photo Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        Try
            tbxName.Enabled = True
            ' lblPhotoPath is cleared so the next Save stores an empty photo path unless a photo
            ' is chosen.
            lblPhotoPath.Text = ""
            ' Clearing the text fires TextChanged, which runs CheckName_Surname. The buttons below
            ' are then set explicitly as well.
            tbxName.Text = ""
            tbxSurname.Enabled = True
            tbxSurname.Text = ""
            tbxCellNo.Enabled = True
            tbxCellNo.Text = ""
            cmbPG.Enabled = True
            cmbPG.Text = ""
            cmdAddNew.Enabled = False
            cmdSave.Enabled = False
            cmdCapturePhoto.Enabled = False
            cmdBrowse.Enabled = False
            ' The preview returns to the file named by setting 13, which is the same file
            ' Activated compares NewCustPhoto against.
            LoadUnlockedPhoto(GetConSet(13))
        Catch EX As Exception
            AppErrors(EX.Message, EX.Source.ToString(), "Adding A New Authorized Renter", Me.Name.ToString)
        End Try
    End Sub

End Class
