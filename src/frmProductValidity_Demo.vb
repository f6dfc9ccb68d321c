''' <summary>
''' Sets up its components when constructed, and closes itself when the OK button is clicked.
''' </summary>
Public Class frmProductValidity_Demo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
