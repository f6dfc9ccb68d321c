Option Strict On
Option Explicit On 

Partial Public Class frmProgressStatus

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so initialization goes below it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
