' Stand-in for the Microsoft Agent control (AgentObjects), which cannot be had: a character is a small
' window that shows what it was last told to say and play; no character file is read.
Namespace AgentObjects
    Public Class Agent
        Public Connected As Boolean
        Public ReadOnly Characters As New IAgentCtlCharacters
        Private frmSheet As Form

        Public ReadOnly Property PropertySheet As Form
            Get
                If frmSheet Is Nothing OrElse frmSheet.IsDisposed Then
                    frmSheet = New Form With {.Text = "Microsoft Agent", .ShowInTaskbar = False, .Size = New Size(300, 120)}
                    frmSheet.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = "Characters: " & String.Join(", ", Characters.Keys)})
                End If
                Return frmSheet
            End Get
        End Property
    End Class

    Public Class IAgentCtlCharacters
        Inherits Dictionary(Of String, IAgentCtlCharacter)

        Public Sub Load(ByVal CharacterID As String, Optional ByVal LoadKey As Object = Nothing)
            Me(CharacterID) = New IAgentCtlCharacter(CharacterID)
        End Sub
    End Class

    Public Class IAgentCtlCharacter
        Private frmCharacter As Form, lblSaid As Label, mVisible As Boolean

        ' The window runs on a thread of its own, as the agent server does, so any thread may drive it.
        Friend Sub New(ByVal name As String)
            Dim created As New Threading.ManualResetEvent(False)
            Dim thread As New Threading.Thread(Sub()
                                                   lblSaid = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
                                                   frmCharacter = New Form With {.Text = name, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.Manual, .Size = New Size(220, 110)}
                                                   frmCharacter.Controls.Add(lblSaid)
                                                   AddHandler frmCharacter.FormClosing, Sub(sender, e) e.Cancel = e.CloseReason = CloseReason.UserClosing
                                                   Dim handle As IntPtr = frmCharacter.Handle
                                                   created.Set()
                                                   Application.Run()
                                               End Sub) With {.IsBackground = True}
            thread.SetApartmentState(Threading.ApartmentState.STA)
            thread.Start()
            created.WaitOne()
        End Sub

        Private Sub Post(ByVal action As MethodInvoker)
            frmCharacter.BeginInvoke(action)
        End Sub

        Public ReadOnly Property Visible As Boolean
            Get
                Return mVisible
            End Get
        End Property

        Public Sub Show()
            mVisible = True
            Post(AddressOf frmCharacter.Show)
        End Sub

        Public Sub Hide()
            mVisible = False
            Post(AddressOf frmCharacter.Hide)
        End Sub

        Public Sub MoveTo(ByVal x As Short, ByVal y As Short)
            Post(Sub() frmCharacter.Location = New Point(x, y))
        End Sub

        Public Sub Speak(ByVal Text As String)
            Post(Sub() lblSaid.Text = Text)
        End Sub

        Public Sub Play(ByVal Animation As String)
            Post(Sub() lblSaid.Text &= vbCrLf & "(" & Animation & ")")
        End Sub

        Public Sub StopAll()
            Post(Sub() lblSaid.Text = "")
        End Sub
    End Class
End Namespace
