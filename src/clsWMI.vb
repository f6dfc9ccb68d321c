''' <summary>
''' Groups machine queries that each take a machine name and return a DataSet, a Boolean for whether
''' a named process is running, or, for computer information, an Object whose form is picked by
''' eReturnType and defaults to a DataSet. The two-argument constructor stores a user name and
''' password in private impersonation fields; the parameterless constructor leaves both Nothing.
''' </summary>
Public Class clsWMI

    Private _ImpersonateUser As String
    Private _ImpersonatePass As String

    Public Enum eReturnType
        RETURN_XMLDOCUMENT
        RETURN_DATASET
        RETURN_XMLSTRING
    End Enum

    Public Sub New(ByVal ImpersonateUser As String, ByVal ImpersonatePass As String)
        _ImpersonateUser = ImpersonateUser
        _ImpersonatePass = ImpersonatePass
    End Sub

    Public Sub New()
    End Sub

    Public Function GetComputerInfo(ByVal Machine As String, Optional ByVal ReturnType As eReturnType = eReturnType.RETURN_DATASET) As Object

    End Function

    Public Function GetShares(ByVal Machine As String) As DataSet

    End Function

    Public Function GetDrives(ByVal Machine As String) As DataSet

    End Function

    Public Function GetServices(ByVal Machine As String) As DataSet

    End Function

    Public Function GetNetworkInfo(ByVal Machine As String) As DataSet

    End Function

    Public Function GetStartupPrograms(ByVal Machine As String) As DataSet

    End Function

    Public Function GetPrinters(ByVal Machine As String) As DataSet

    End Function

    Public Function GetRegistryInfo(ByVal Machine As String) As DataSet

    End Function
    Public Function GetPageFileInfo(ByVal Machine As String) As DataSet

    End Function
    Public Function GetVideoRamInfo(ByVal Machine As String) As DataSet

    End Function

    Public Function IsProcessRunning(ByVal Machine As String, ByVal ProcessName As String) As Boolean

    End Function


End Class
