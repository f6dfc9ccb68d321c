Imports System.Data.OleDb

''' <summary>
''' Fingerprint helper of frmFP_RegisterFingerprints and frmFP_IdentifyCustomer: drives the reader
''' control, writes to the form's log list and picture box, and keeps the templates in
''' REG_FINGERPRINTS (FP_ID, template) of the fingerprints database (FPDBconn). Negative results are
''' the reader's error codes.
''' </summary>
Public Class Util

    Public raw As RawImage
    Private tpt As New TTemplate
    Private LogList As ListBox
    Private picFingerprint As PictureBox
    Private Reader As AxGrFingerXLib.AxGrFingerXCtrl

    Public Sub New(ByVal log As ListBox, ByVal picture As PictureBox, ByVal ctl As AxGrFingerXLib.AxGrFingerXCtrl)
        LogList = log
        picFingerprint = picture
        Reader = ctl
    End Sub

    Public Function InitializeGrFinger() As Integer
        Return Reader.Initialize()
    End Function

    Public Sub FinalizeGrFinger()
        Reader.Finish()
    End Sub

    Public Sub WriteLog(ByVal message As String)
        LogList.Items.Add(message)
    End Sub

    Public Sub WriteError(ByVal errorCode As Integer)
        Select Case errorCode
            Case -1 : WriteLog("Error: the fingerprint reader is not initialized.")
            Case -2 : WriteLog("Error: no fingerprint image.")
            Case -3 : WriteLog("Error: fingerprint template not found.")
            Case Else : WriteLog("Error " & errorCode)
        End Select
    End Sub

    ''' <summary>Extracts the template of raw; returns its quality 0 to 2.</summary>
    Public Function ExtractTemplate() As Integer
        Dim ret As Integer = Reader.ExtractTemplate(raw.img, tpt.tpt)
        tpt.Size = If(ret >= 0, tpt.tpt.Length, 0)
        Return ret
    End Function

    ''' <summary>Stores the current template; returns its new FP_ID.</summary>
    Public Function Enroll() As Integer
        If tpt.Size = 0 Then Return -3
        Dim cmd As New OleDbCommand("INSERT INTO REG_FINGERPRINTS (template) VALUES (?)", FPDBconn)
        cmd.Parameters.AddWithValue("?", tpt.tpt)
        cmd.ExecuteNonQuery()
        Return New OleDbCommand("SELECT @@IDENTITY", FPDBconn).ExecuteScalar()
    End Function

    ''' <summary>Returns the FP_ID of the best stored template that matches the current one, or 0.</summary>
    Public Function Identify(ByRef score As Integer) As Integer
        If tpt.Size = 0 Then Return -3
        Dim da As New OleDbDataAdapter("SELECT FP_ID, template FROM REG_FINGERPRINTS", FPDBconn)
        Dim ds As New DataSet, best, s As Integer
        da.Fill(ds)
        score = 0
        For Each row As DataRow In ds.Tables(0).Rows
            If Reader.Verify(tpt.tpt, row("template"), s) > 0 And s > score Then score = s : best = row("FP_ID")
        Next
        Return best
    End Function

    ''' <summary>Compares the current template with the stored one of id: 1 match, 0 none.</summary>
    Public Function Verify(ByVal id As Integer, ByRef score As Integer) As Integer
        If tpt.Size = 0 Then Return -3
        Dim cmd As New OleDbCommand("SELECT template FROM REG_FINGERPRINTS WHERE FP_ID = ?", FPDBconn)
        cmd.Parameters.AddWithValue("?", id)
        Return Reader.Verify(tpt.tpt, cmd.ExecuteScalar(), score)
    End Function

    ''' <summary>Shows raw in the picture box; biometric adds the template, in the match colour for
    ''' context 0 (after a match) and in the mark colour for -1 (after extracting).</summary>
    Public Sub PrintBiometricDisplay(ByVal biometric As Boolean, ByVal context As Integer)
        If raw.img Is Nothing Then Exit Sub
        picFingerprint.Image = Reader.BiometricDisplay(raw.img, If(biometric And tpt.Size > 0, tpt.tpt, Nothing), context = 0)
    End Sub

End Class
