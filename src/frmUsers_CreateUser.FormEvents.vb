' Handles the create-user form's own events: on load it applies the shared style, then the colour
' scheme from the config file, and records how many MDI child forms the main window has. Each time
' the form is activated, it checks the shared NewCustPhoto path and, if it names a real photo file
' and both name fields are filled, shows that photo through LoadUnlockedPhoto and then clears
' NewCustPhoto. SetColourScheme reads the config file and colours the toolbar, the label text and
' nine gradient panels. Errors in activation and colouring are passed to SubMain.AppErrors instead
' of being raised.
Imports System.IO

Partial Public Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form

    'WE NEED THESE INSTANCE VARIABLES TO BE ABLE TO SIZE THE PHOTO.

    Private Sub frmUsers_CreateUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Code added for VS.NET Styles
        SubMain.StyleXP(Me)

        ' If EnableColourScheme is not exactly "TRUE" in the config, this call changes nothing and
        ' the form keeps the look StyleXP gave it.
        SetColourScheme()
        ' This count is read once at load and is not updated when other child forms open or close
        ' later.
        FormNum = SubMain.MainForm.MdiChildren.Length

    End Sub

    Private Sub frmUsers_CreateUser_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so this check repeats; clearing
    ''' NewCustPhoto after a successful load makes each new photo path display only once.
    ''' </summary>
    Private Sub frmUsers_CreateUser_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        'IF THERE WAS A PREVIOUS CUSOMER PHOTO THEN DISPLAY IT ON THE NEW USER INTERFACE.

        Try
            ' The photo is shown only once both name boxes hold text; until then NewCustPhoto
            ' stays pending and a later activation tries again.
            If tbxName.Text <> "" And tbxSurname.Text <> "" Then
                ' The comparison is an exact, case-sensitive string match. An empty NewCustPhoto
                ' passes this test, but the File.Exists check below then sees only the base
                ' folder, which is not a file, so nothing is loaded.
                If NewCustPhoto <> "\Photos\System Photos\No Photo2.png" Then 'we use photo2 because empty photo is there is no customer photo.
                    ' NewCustPhoto holds a path relative to this base folder and starting with a
                    ' backslash, so plain concatenation gives the full path, e.g. "C:\App" &
                    ' "\Photos\a.png" gives "C:\App\Photos\a.png".
                    Dim cpath As String = SubMain.GetConSet(1)
                    Me.picCustPhoto.Refresh()
                    ' If the file is missing, NewCustPhoto is left unchanged, so the load is
                    ' retried on the next activation.
                    If File.Exists(cpath & NewCustPhoto) Then 'NewCustPhoto can be emptied in various places change code with care...

                        LoadUnlockedPhoto(cpath & NewCustPhoto)

                        ' The text box keeps the relative path, not the full one built with the
                        ' base folder.
                        tbxPhotoPath.Text = NewCustPhoto
                        NewCustPhoto = ""

                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is logged with a context label and swallowed, so a bad photo does not
            ' stop the form from getting focus.
            SubMain.AppErrors(ex.Message(), ex.Source.ToString, "Giving Create User Interface Focus", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The config file is read again on every call, so changes saved to it apply the next time this
    ''' runs.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim objGet As New clsConfigSettingClass
            objGet.DocumentName = Application.StartupPath & "\Video_Junky.config"

            Dim c As Control

            ' Only the exact upper-case string "TRUE" turns the scheme on; "True" or an empty
            ' value leaves everything unchanged.
            If objGet.MyGet("EnableColourScheme") = "TRUE" Then
                ' CustomerToolBar controls only the toolbar background; when it is not "TRUE", the
                ' custom background is switched off and the toolbar colour setting is ignored.
                If objGet.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(objGet.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Only direct child controls of BlendPanel1 get the font colour; controls on the
                ' other panels, and controls nested deeper, keep their colours.
                For Each c In Me.BlendPanel1.Controls
                    c.ForeColor = ColorTranslator.FromHtml(objGet.MyGet("FontColour"))
                Next


                ' All nine panels get the same gradient from StartColour to EndColour. A BlendDir
                ' value outside these four cases leaves the panels' existing blends in place,
                ' although the toolbar and font colours above have already been applied. A colour
                ' string that FromHtml cannot parse throws, and the panels set before it keep
                ' their new blends.
                Select Case objGet.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel9.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel9.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel9.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))
                        Me.BlendPanel9.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(objGet.MyGet("StartColour")), ColorTranslator.FromHtml(objGet.MyGet("EndColour")))

                End Select
                ' The form is repainted so the new gradients and colours show at once instead of
                ' on the next paint.
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so a bad config value leaves the form partly
            ' coloured but usable.
            SubMain.AppErrors(ex.Message(), ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

''' <summary>
''' The whole file is read into memory and decoded from there, so the photo file itself is not held
''' open and can be replaced or deleted while it is on screen. The decoded image is then copied onto
''' a new bitmap, so the displayed image does not depend on the memory stream, and the previous
''' m_Bitmap is disposed before it is replaced.
''' </summary>
Private Sub LoadUnlockedPhoto(ByVal file_name As String)
    ' Make a new bitmap without a lock.
    Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
    ' Release resources for the old bitmap.
    If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
    ' The copy has the same pixel size as the source, e.g. a 640x480 photo gives a 640x480
    ' m_Bitmap.
    m_Bitmap = New Bitmap(bm.Width, bm.Height)
    Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
    ' Passing the width and height draws the image pixel for pixel; without them, GDI+ would scale
    ' it by the file's stored resolution.
    gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
    ' The Graphics object and the decoded source bitmap are released here; only m_Bitmap stays
    ' alive, owned by this form and shown in the picture box.
    gr.Dispose()
    bm.Dispose()

    ' Display the bitmap.
    picCustPhoto.Image = m_Bitmap
    ' StretchImage fills the whole picture box, so a photo whose aspect ratio differs from the
    ' box's is distorted.
    picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
End Sub

End Class
