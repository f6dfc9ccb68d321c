' Stand-in for VbPowerPack's NotificationWindow: Notify shows the message in a small blended window at the
' bottom right of the screen for DefaultTimeout milliseconds.
Namespace VbPowerPack
    Public Enum NotificationShowStyle
        Zoom
    End Enum

    Public Class NotificationWindow
        Inherits ComponentModel.Component
        Public Property Blend As BlendFill
        Public Property CornerImage As Image
        Public Property DefaultText As String
        Public Property DefaultTimeout As Integer
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property RightToLeft As RightToLeft
        Public Property ShowStyle As NotificationShowStyle

        Public Sub New(ByVal container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' This stub never reads ShowStyle or DefaultText: the window appears at once and shows
        ''' only the text passed in, unlike VbPowerPack, whose window appears in the chosen
        ''' ShowStyle.
        ''' </summary>
        Public Sub Notify(ByVal text As String)
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True, _
                .StartPosition = FormStartPosition.Manual, .Size = New Size(260, 110), .RightToLeft = RightToLeft}
            Dim p As New BlendPanel With {.Blend = Blend, .Dock = DockStyle.Fill}
            p.Controls.Add(New Label With {.Text = text, .Font = Font, .ForeColor = ForeColor, .BackColor = Color.Transparent, _
                .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Image = CornerImage, .ImageAlign = ContentAlignment.TopLeft})
            f.Controls.Add(p)
            f.Location = Screen.PrimaryScreen.WorkingArea.Location + Screen.PrimaryScreen.WorkingArea.Size - f.Size
            Dim t As New Timer With {.Interval = DefaultTimeout}
            AddHandler t.Tick, Sub()
                                   t.Dispose()
                                   f.Close()
                               End Sub
            f.Show()
            t.Start()
        End Sub
    End Class
End Namespace
