Imports System.Drawing.Imaging
Imports NETXP.Controls.Bars
Public Class frmCustomer_CapPhoto
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    ' 1 - how to detect which cameras are available
    ' 1 - how to connect with camera
    ' 2 - how to allow the driver to display in our window
    ' 3 - how to disconnect with camera
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Object) As Integer
    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, _
                                                ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Public Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    Public Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' &amp;H400 is WM_USER; the capture messages below are offsets from it.
    ''' </summary>
    Private Const WM_CAP = &H400S
    Private Const WM_CAP_DRIVER_CONNECT = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE = WM_CAP + 53
    Private Const WS_CHILD = &H40000000
    Private Const WS_VISIBLE = &H10000000
    Private Const SWP_NOMOVE = &H2S
    Private Const SWP_NOSIZE = 1S
    Private Const SWP_NOZORDER = &H4S
    Private Const HWND_BOTTOM = 1S

    ''' <summary>
    ''' Passed to MainForm.AddPicturetoParent on every close, whether or not a photo was taken.
    ''' </summary>
    Public ParentRef As String
    ''' <summary>
    ''' Driver index for the connect message. It is always read from the combo's SelectedIndex,
    ''' which works because the list is filled in driver order.
    ''' </summary>
    Private iDevice As Integer = 0 'Current Device ID
    ''' <summary>
    ''' Child capture window inside picCapture. Each OpenPreviewWindow overwrites it, so it must be
    ''' destroyed first or the old window is no longer tracked.
    ''' </summary>
    Private hHwnd As Integer 'Handle To Preview Window

    ''' <summary>
    ''' Fills the device list and connects to the first device. With no devices, capture stays
    ''' disabled and NewCustPhoto is taken from setting 13.
    ''' </summary>
    Private Sub frmCust_CapturePhoto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            LoadDeviceList()

            If cmbDevice.Items.Count > 0 Then
                cmdCapture.Enabled = True
                cmbDevice.Combo.SelectedIndex = 0
                cmdCapture.Enabled = True
            Else
                cmbDevice.Combo.Items.Clear()
                cmbDevice.Items.Add("No Capture Device")
                cmdCapture.Enabled = False

                NewCustPhoto = GetConSet(13)

            End If

            picCapture.SizeMode = PictureBoxSizeMode.StretchImage

            iDevice = cmbDevice.Combo.SelectedIndex
            OpenPreviewWindow()
           
        Catch ex As Exception
            AppErrors(ex.Message, _
                      ex.Source.ToString, "Loading Capture Photo Interface", Me.Name.ToString)
        End Try

    End Sub
    Private Sub frmCust_CapturePhoto_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ClosePreviewWindow()
            ' This comes after ClosePreviewWindow so the device is released before control returns
            ' to the parent record.
            MainForm.AddPicturetoParent(ParentRef)
        Catch ex As Exception
            AppErrors(ex.Message, _
                      ex.Source.ToString, "Closing Capture Photo Interface", Me.Name.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        LoadDeviceList
    '
    ' Purpose :     Update Devices list
    '
    '------------------------------------------------------------------------------------------------
    Private Sub LoadDeviceList()

        Try
            Dim Ret As Boolean
            Dim sDrvName As String
            Dim sDrvVer As String

            Dim i As Integer = 0

            ' The driver writes its name and version into these 100-character buffers, the same
            ' size passed as cbName and cbVer. Trim strips the unused space padding.
            sDrvName = Space(100)
            sDrvVer = Space(100)

            Do

                ' Driver indexes are asked for from 0 upward, and the loop stops at the first
                ' index with no driver. The combo position of each name therefore equals its
                ' driver index.
                Ret = capGetDriverDescriptionA(i, sDrvName, 100, sDrvVer, 100)

                If Ret = True Then
                    cmbDevice.Items.Add(sDrvName.Trim)
                End If
                i = i + 1
            Loop While Ret = True

        Catch ex As Exception
            AppErrors(ex.Message, _
                      ex.Source.ToString, "Loading Camera Devices", Me.Name.ToString)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        OpenPreviewWindow
    '
    ' Purpose :     Connect To Current Device Through WDM Driver
    '
    '------------------------------------------------------------------------------------------------
    Private Sub OpenPreviewWindow()

        Dim iHeight As Integer = picCapture.Height
        Dim iWidth As Integer = picCapture.Width

        'Open Preview window in picturebox 
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, picCapture.Handle.ToInt32, 0)

        'connect to the capture device 
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then

            'Set the preview scale 
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            'Set the preview rate (ms) 
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            'Start previewing the image 
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            'Resize Window To Fit In Picturebox 
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, picCapture.Width, picCapture.Height, SWP_NOMOVE Or SWP_NOZORDER)

            cmdCapture.Enabled = True
        Else

            'Error Connecting To Device 
            DestroyWindow(hHwnd)
            cmdCapture.Enabled = False
            cmbDevice.Items.Clear()
            cmbDevice.Items.Add("No Capture Device")
            cmbDevice.Combo.SelectedIndex = 0
        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        ClosePreviewWindow
    '
    ' Purpose :     Disconnect from Device
    '
    '------------------------------------------------------------------------------------------------
    Private Sub ClosePreviewWindow()
        If hHwnd = 0 Then Exit Sub ' no preview window was ever opened (avicap32 missing)

        'Disconnect from device 
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
        'close the preview window 
        DestroyWindow(hHwnd)

    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        cmdCapture_Click
    '
    ' Purpose :     Capture Picture
    '
    '------------------------------------------------------------------------------------------------
    Private Sub cmdCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapture.Click

        Try

            'Copy Image to Clipboard
            SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

            'Get Image From Clipboard and convert to regular format
            Dim oData As IDataObject = Clipboard.GetDataObject()

            ' If no bitmap arrived, nothing is saved and the buttons and live preview stay as
            ' they were.
            If oData.GetDataPresent(GetType(System.Drawing.Bitmap)) Then

                'Save Picture To Picturebox
                Dim oBitmap As System.Drawing.Image = oData.GetData(GetType(System.Drawing.Bitmap))
                picCapture.Image = oBitmap

                'Close Connection with Cam
                ClosePreviewWindow()

                'Create New Sound Class
                Dim PlayCamera As New SoundClass


                PlayCamera.PlaySoundFile(GetConSet(1) & "\Sounds\camera.wav")
                ' The buttons are switched before the save, so a failed save still leaves Re-Take
                ' available.
                cmdReTake.Enabled = True
                cmdCapture.Enabled = False

                'Save Pic To User
                oBitmap.Save(GetConSet(1) & NewCustPhoto, ImageFormat.Jpeg) 'Save Picture


            End If

        Catch ex As Exception
            AppErrors(ex.Message, _
                      ex.Source.ToString, "Capture And Saving Photo", Me.Name.ToString)
        Finally
            ' Once Re-Take is available the live preview is stopped. Re-Take reconnects.
            If cmdReTake.Enabled Then ClosePreviewWindow()
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        cmdReTake_Click
    '
    ' Purpose :     Re-Capture Picture
    '
    '------------------------------------------------------------------------------------------------
    Private Sub cmdReTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReTake.Click
        ' Re-reads the selection so a re-take uses the device currently shown.
        iDevice = cmbDevice.Combo.SelectedIndex
        OpenPreviewWindow()
        cmdReTake.Enabled = False
        cmdCapture.Enabled = True
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        cmdClose_Click
    '
    ' Purpose :     Close Preview Window
    '
    '------------------------------------------------------------------------------------------------
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing the form raises Closing, which disconnects the camera and updates the parent.
        Me.Close()
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Name :        cmbDevice_Changed
    '
    ' Purpose :     New Device Selected 
    '
    '------------------------------------------------------------------------------------------------
    Private Sub cmbDevice_Changed(ByVal sender As System.Object, ByVal e As NETXP.Controls.Bars.CommandBarItemChangedEventArgs) Handles cmbDevice.Changed
        Try
            ClosePreviewWindow()

            iDevice = cmbDevice.Combo.SelectedIndex 'Set the new device id 
            OpenPreviewWindow()
        Catch ex As Exception
            AppErrors(ex.Message, _
                      ex.Source.ToString, "Changing the Camera Device", Me.Name.ToString)
        Finally
            If Not cmdCapture.Enabled Then ClosePreviewWindow()
        End Try
    End Sub


End Class
