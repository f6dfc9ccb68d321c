Public Class frmMediaPlayer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

  
    ''' <summary>
    ''' Stopping shows the logo panel and clears the title; playing hides the panel. Other states
    ''' change nothing, so a paused video stays uncovered.
    ''' </summary>
    Private Sub Player_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Player.PlayStateChange
        Try
            

            Select Case e.newState
                Case -1
                    Exit Sub
                Case 1 'Media Player NOT playing a file, or file has just stopped playing
                    pnlAnimation.Visible = True
                    lblTitlePlaying.Text = ""
                    Exit Sub
                Case 2 'Media Player Paused
                   
                    Exit Sub
                Case 3 'Media Player Playing
                    ' pnlAnimation sits above Player in the z-order, so hiding it reveals the
                    ' video.
                    pnlAnimation.Visible = False
                    
                    Exit Sub
                Case 4 'Fast Forward or Rewind
                End Select


        Catch ex As Exception
            Call AppErrors(ex.Message, ex.Source, "Setting Player Buttons", Me.Name.ToString)
        End Try

    End Sub

End Class
