Public Class frmSplash

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Protected intCurrentGradientShift As Integer = 10
    Protected intGradiantStep As Integer = 5

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyConfigFile As clsConfigSettingClass
        Dim MySound As SoundClass
        Try
            ' the below functions load the merlin character into memory
            ' Merlin was selected as he has a speech enabled file
            ' Voices are selected during the options page
            LoadMerlin()

            '---------- 22/07/05--------------------------
            'New code added to check that the config file is not corrupted

            If Not CheckConfigFileIsValid() = True Then
                ' The corrupt file has to be restored before the config database connection is
                ' opened and settings are read below.
                MessageBox.Show("Video Junky's configuration file has been corrupted. This can be caused from a power outage, power surges etc..." & vbCrLf & vbCrLf &
                "Video Junky will now attempt to restore the configuration file.", _
                    "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Stop)

                'get the original config file from the install \ConfigSettings folder
                RestoreConfigFile()
            End If
            '----------------------

            'open config db
            OpenConfigDBConnection()

            MyConfigFile = New clsConfigSettingClass
            MyConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With MyConfigFile
                ' The song plays only when the flag reads as True, and the StartupSong value is
                ' passed on as the file to play.
                If CBool(.MyGet("EnableStartupSong")) = True Then
                    MySound = New SoundClass
                    MySound.PlaySoundFile(.MyGet("StartupSong"))
                End If
            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, _
            "Loading Splash", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The read of EnableStartupSong is itself the test. Any exception, from a missing file or a
    ''' value that will not convert to Boolean, marks the file as corrupt.
    ''' </summary>
    Private Function CheckConfigFileIsValid() As Boolean
        Dim MyConfigFile As New clsConfigSettingClass
        MyConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"
        Try
            With MyConfigFile
                If CBool(.MyGet("EnableStartupSong")) = True Then

                End If
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub RestoreConfigFile()
        Dim MyActveConfigFile As String = Application.StartupPath & "\Video_Junky.config"
        Dim MyBackupConfigFile As String = Application.StartupPath & "\ConfigSettings\Video_Junky.config"
        ' The copy overwrites the active file because the corrupt copy is still there. With no
        ' backup only a message is shown, and Load carries on.
        If System.IO.File.Exists(MyBackupConfigFile) Then
            'if the backup exists then proceed with restoration of file
            System.IO.File.Copy(MyBackupConfigFile, MyActveConfigFile, True)
            Exit Sub
        End If

        'if we get here then we cant find the backup so notify the user
        MessageBox.Show("The backup configuration file cannot be found. Please re-install Video Junky.", _
                "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Sub

End Class
