' Gives this form the shape of a PNG image and lets the user drag it by pressing anywhere on its
' surface. On load, one clsIrregular instance scans the image, sizes the form to it, and applies
' it as both the background and the region. The mouse handlers share myFormDragging and
' myPointClicked: MouseDown sets them, MouseMove reads them to move the form, and MouseUp ends the
' drag.
#Region " Imports "

Imports System.IO.StringWriter

#End Region

Public Class frmMySahedForm

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Variables "

    Dim myFormDragging As Boolean = False
    Dim myPointClicked As Point
    Private myIrregular As New clsIrregular

#End Region

#Region " Events "

    Private Sub frmMySahedForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With myIrregular
            ' The image is loaded from the folder one level above the startup folder.
            .ScanBitmap(Application.StartupPath & "\..\AboutFormShape1.png")
            .SetFormToScannedBitmapSize(Me)
            .ApplyScannedBitmap(Me.BackgroundImage)
            .ApplyScannedBitmapRegion(Me.Region)
        End With

    End Sub

    Private Sub frmMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        myFormDragging = True
        ' Stored in client coordinates, so MouseMove can subtract it as an offset from the
        ' pointer's screen position.
        myPointClicked = New Point(e.X, e.Y)

    End Sub

    Private Sub frmMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        ' Without this reset, the form would keep following the pointer after the button is
        ' released.
        myFormDragging = False

    End Sub

    Private Sub frmMain_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Only presses on the form itself start a drag, because child controls receive their own
        ' mouse events.
        If myFormDragging Then
            Dim myPoint As Point = PointToScreen(New Point(e.X, e.Y))
            ' Keeps the clicked point under the pointer. For example, pointer at screen (500,
            ' 300), clicked at (40, 60) gives location (460, 240).
            myPoint.Offset(myPointClicked.X * -1, _
                           myPointClicked.Y * -1)
            Location = myPoint
        End If

    End Sub

#End Region

End Class
