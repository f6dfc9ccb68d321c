Partial Public Class DS_Security
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "DS_Security"
        MyBase.Tables.Add("Security")
    End Sub

    Public ReadOnly Property Security() As Global.System.Data.DataTable
        Get
            Return MyBase.Tables("Security")
        End Get
    End Property
End Class
