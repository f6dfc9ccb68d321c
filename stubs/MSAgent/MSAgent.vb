' Stand-in for the Microsoft Agent control (AgentObjects), which cannot be had: a character keeps what it
' was last told to show, say and play; no character file is read.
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

    ' A character shows no window of its own (a second UI thread deadlocks Mono's Windows Forms): it keeps
    ' whether it is shown, where it stands, and what it was last told to say and play.
    Public Class IAgentCtlCharacter
        Public ReadOnly Name As String
        Public Location As Point, Said As String = "", Animation As String = ""
        Private mVisible As Boolean

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Visible As Boolean
            Get
                Return mVisible
            End Get
        End Property

        Public Sub Show()
            mVisible = True
        End Sub

        Public Sub Hide()
            mVisible = False
        End Sub

        Public Sub MoveTo(ByVal x As Short, ByVal y As Short)
            Location = New Point(x, y)
        End Sub

        Public Sub Speak(ByVal Text As String)
            Said = Text
        End Sub

        Public Sub Play(ByVal Animation As String)
            Me.Animation = Animation
        End Sub

        Public Sub StopAll()
            Said = ""
            Animation = ""
        End Sub
    End Class
End Namespace
