' Stand-in for the hosted licensing web service (contract Nalpeiron.RalvevexWSSoap) that Service1
' calls. It holds the licence records of licensing-data.xml beside its web root and answers only
' the operations that the program calls, in the reply shapes that Service1 and
' BuildComputerList parse. Deactivations are kept in memory until the stand-in restarts.

''' <summary>
''' Each operation reads what the request's Data names (licensecode, shafercompanyid,
''' computerid) and answers from the records.
''' </summary>
<WebService(Namespace:="http://my.nalpeiron.com/V10WS")>
Public Class LicensingService
    Inherits WebService

    Private Shared Records As XmlDocument

    Private Shared Function Root() As XmlElement
        SyncLock GetType(LicensingService)
            If Records Is Nothing Then
                Records = New XmlDocument
                Records.Load(IO.Path.Combine(Web.HttpRuntime.AppDomainAppPath, "..", "licensing-data.xml"))
            End If
            Return Records.DocumentElement
        End SyncLock
    End Function

    ''' <summary>
    ''' The text of the element named field in the request's Data, or "".
    ''' </summary>
    Private Shared Function Field(request As String, name As String) As String
        Dim doc As New XmlDocument
        doc.LoadXml(request)
        Dim node As XmlNode = doc.DocumentElement.SelectSingleNode(name)
        Return If(node Is Nothing, "", node.InnerText.Trim)
    End Function

    ''' <summary>
    ''' The records of one kind whose child named key holds value, read under the lock that
    ''' DeleteLicenseCodeActivity takes.
    ''' </summary>
    Private Shared Function Find(kind As String, key As String, value As String) As IEnumerable(Of XmlElement)
        SyncLock GetType(LicensingService)
            Return Root.SelectNodes(kind).Cast(Of XmlElement).Where(Function(r) r(key) IsNot Nothing AndAlso r(key).InnerText = value).ToList
        End SyncLock
    End Function

    <WebMethod()>
    Public Function GetRalvevexCompanyIDsandProducts(Auth As String) As String
        Dim ids = Root.SelectNodes("company").Cast(Of XmlElement).Select(Function(c) "<company>" & c("companyid").OuterXml & "<products>5562300100</products></company>")
        Return "<companies>" & String.Concat(ids) & "</companies>"
    End Function

    <WebMethod()>
    Public Function GetLicenseCodesForRalvevexCompany(Auth As String, Data As String) As String
        Dim codes = Find("licensecode", "shafercompanyid", Field(Data, "shafercompanyid")).Select(Function(l) l("licensecode").InnerText)
        Return String.Join(",", codes)
    End Function

    <WebMethod()>
    Public Function GetRalvevexCompanyInfo(Auth As String, Data As String) As String
        Return "<companyinfo>" & String.Concat(Find("company", "companyid", Field(Data, "shafercompanyid")).Select(Function(c) c.OuterXml)) & "</companyinfo>"
    End Function

    <WebMethod()>
    Public Function GetLicenseCode(Auth As String, Data As String) As String
        Dim licence = Find("licensecode", "licensecode", Field(Data, "licensecode")).FirstOrDefault
        Return If(licence Is Nothing, "<licensecode />", licence.OuterXml)
    End Function

    <WebMethod()>
    Public Function GetLicenseCodeActivity(Auth As String, Data As String) As String
        Return "<activity>" & String.Concat(Find("activation", "licensecode", Field(Data, "licensecode")).Select(Function(a) a.OuterXml)) & "</activity>"
    End Function

    ''' <summary>
    ''' Removes the activation of the licence code on the computer ID; OK when there was one. An
    ''' active one also leaves the licence's numactivations one lower.
    ''' </summary>
    <WebMethod()>
    Public Function DeleteLicenseCodeActivity(Auth As String, Data As String) As String
        Dim computer As String = Field(Data, "computerid")
        Dim code As String = Field(Data, "licensecode")
        SyncLock GetType(LicensingService)
            Dim activation = Find("activation", "licensecode", code).FirstOrDefault(Function(a) a("computerid").InnerText = computer)
            If activation Is Nothing Then Return "No activation of this licence code on computer ID " & computer
            If activation("status").InnerText = "ACTIVATED" Then
                Dim count As XmlElement = Find("licensecode", "licensecode", code).First()("numactivations")
                count.InnerText = CStr(CInt(count.InnerText) - 1)
            End If
            activation.ParentNode.RemoveChild(activation)
        End SyncLock
        Return "OK"
    End Function

    <WebMethod()>
    Public Function GetSystemDetails(Auth As String, Data As String) As String
        Dim computer = Find("computer", "computerid", Field(Data, "computerid")).FirstOrDefault
        Return If(computer Is Nothing, "<computer />", computer.OuterXml)
    End Function

End Class
