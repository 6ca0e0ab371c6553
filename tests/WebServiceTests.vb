Imports System.Net
Imports System.Xml

''' <summary>
''' The web service Service1 as tests/run.sh hosts it (http://localhost:8080/Service1.asmx), over
''' SOAP, against the licensing-service stand-in.
''' </summary>
Public Class WebServiceTests

    ''' <summary>
    ''' Posts a hand-built SOAP 1.1 envelope and rebuilds the returned DataSet: the result's first
    ''' child is its schema and its last child the DiffGram of the rows.
    ''' </summary>
    Private Shared Function GetAllLicenses() As DataTable
        Dim envelope As String = "<?xml version=""1.0""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                                 "<getAllLicenses xmlns=""http://licensemanager.example"" /></soap:Body></soap:Envelope>"
        Using client As New WebClient
            client.Headers("Content-Type") = "text/xml; charset=utf-8"
            ' SOAP 1.1 sends the action in quotes, and this action is the envelope's namespace
            ' plus the operation name.
            client.Headers("SOAPAction") = """http://licensemanager.example/getAllLicenses"""
            Dim reply As New XmlDocument
            reply.LoadXml(client.UploadString("http://localhost:8080/Service1.asmx", envelope))
            Dim result As XmlNode = reply.GetElementsByTagName("getAllLicensesResult")(0)
            Dim licences As New DataSet
            licences.ReadXmlSchema(New XmlNodeReader(result.FirstChild))
            licences.ReadXml(New XmlNodeReader(result.LastChild), XmlReadMode.DiffGram)
            Return licences.Tables(0)
        End Using
    End Function

    Private Shared Function Lines(licences As DataTable) As IEnumerable(Of String)
        ' One line per licence row: company ID, licence count, company name and licence codes,
        ' joined by semicolons.
        Return licences.Rows.Cast(Of DataRow).Select(Function(r) String.Join(";", r("CompanyID"), r("LicenseCount"), r("Company"), r("LicenseCode"))).ToList
    End Function

    <Fact>
    Public Sub GetAllLicensesListsEveryCompanyButTheSkippedOneWithItsLicences()
        Dim details As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "src", "Company Details.txt")
        ' Deleting the details file first makes the first call's recreation of it testable.
        IO.File.Delete(details)
        Dim first As DataTable = GetAllLicenses()
        Assert.True(IO.File.Exists(details))
        ' Company 205 has two licences, so its count is 2 and its codes are joined by a comma.
        Assert.Equal({"101;1;Harbour Pump Works;4410-7730-2291-0065", "205;2;Delta Process Design;4410-5512-8803-0142,4410-5512-8803-0277"}, Lines(first))

        ' A company appended to the file appears, with count 1, in the very next call after the
        ' existing companies, so each call rereads the file.
        IO.File.AppendAllText(details, "300;Added Here;SF-000300;4410-0000-0000-0300" & Environment.NewLine)
        Assert.Equal(Lines(first).Concat({"300;1;Added Here;4410-0000-0000-0300"}), Lines(GetAllLicenses()))
    End Sub

    ''' <summary>
    ''' BuildCompanyInfoT, the threaded builder of the companies' entries, against the same stand-in.
    ''' </summary>
    <Fact>
    Public Sub CompanyInfoOfACompanyWithTwoLicencesKeepsEachLicenceCode()
        Dim found As New SortedDictionary(Of String, Service1.CompanyInfo)
        Dim builder As New BuildCompanyInfoT(New Service1.CompanyInfo With {.CompanyID = "205"}, found, "", New Nalpeiron.RalvevexWSSoapClient("RalvevexWSSoap"), New Threading.ManualResetEvent(False))
        ' ThreadPoolCallBack is called directly on the test thread, so the results are in found as
        ' soon as it returns.
        builder.ThreadPoolCallBack(0)
        ' Keys are the company ID joined to each licence code, so each of the two codes keeps its
        ' own entry.
        Assert.Equal({"205-4410-5512-8803-0142 Delta Process Design 4410-5512-8803-0142", "205-4410-5512-8803-0277 Delta Process Design 4410-5512-8803-0277"},
                     found.Select(Function(pair) pair.Key & " " & pair.Value.CompanyName & " " & pair.Value.LicenseCode))
    End Sub

End Class
