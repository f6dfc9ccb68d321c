''' <summary>
''' Reads and writes one of the program's settings files (Video_Junky.config and the label and
''' fingerprint settings), laid out as an application config file:
''' configuration/appSettings/add with key and value, as SubMain.Save_Config_Parameter edits it.
''' A key that is not there gives Nothing; a missing or unreadable file makes MyGet throw.
''' MyPut saves at once and adds a key that is not there.
''' </summary>
Public Class clsConfigSettingClass

    Private m_DocumentName As String

    Public Property DocumentName() As String
        Get
            Return m_DocumentName
        End Get
        Set(ByVal value As String)
            m_DocumentName = value
        End Set
    End Property

    Private Function LoadDocument() As Xml.XmlDocument
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(m_DocumentName)
        Return xmlDoc
    End Function

    Private Function FindKey(ByVal xmlDoc As Xml.XmlDocument, ByVal MyKey As String) As Xml.XmlElement
        For Each xmlNode As Xml.XmlNode In xmlDoc.SelectNodes("/configuration/appSettings/add")
            If CType(xmlNode, Xml.XmlElement).GetAttribute("key") = MyKey Then Return CType(xmlNode, Xml.XmlElement)
        Next
        Return Nothing
    End Function

    Public Function MyGet(ByVal MyKey As String) As String
        Dim xmlElement As Xml.XmlElement = FindKey(LoadDocument(), MyKey)
        If xmlElement Is Nothing Then Return Nothing
        Return xmlElement.GetAttribute("value")
    End Function

    Public Sub MyPut(ByVal MyKey As String, ByVal MyValue As Object)
        Dim xmlDoc As Xml.XmlDocument = LoadDocument()
        Dim xmlElement As Xml.XmlElement = FindKey(xmlDoc, MyKey)
        If xmlElement Is Nothing Then
            xmlElement = xmlDoc.CreateElement("add")
            xmlElement.SetAttribute("key", MyKey)
            xmlDoc.SelectSingleNode("/configuration/appSettings").AppendChild(xmlElement)
        End If
        xmlElement.SetAttribute("value", CStr(MyValue))
        xmlDoc.Save(m_DocumentName)
    End Sub

End Class
