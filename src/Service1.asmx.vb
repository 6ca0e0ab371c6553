Imports System.ComponentModel
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml

''' <summary>
''' Answers license lookups through the SOAP licensing client. Each public method builds its own
''' client, sends XML query strings that wrap a fixed auth block, and turns the XML replies into
''' DataTables. The fields CIDlist, elFeatures and HTCompany carry state from the entry methods to
''' the helpers that read it afterwards.
''' </summary>
<System.Web.Services.WebService(Namespace:="http://licensemanager.example")> _
<System.Web.Services.WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)> _
<ToolboxItem(False)> _
Public Class Service1
    Inherits System.Web.Services.WebService

    ''' <summary>
    ''' Active computer IDs collected by getAllLicenseInfo from the activity reply.
    ''' BuildComputerTable reads this list afterwards, so the list must be filled first. It is
    ''' cleared at the start of each license lookup so entries from an earlier call do not carry
    ''' over.
    ''' </summary>
    Dim CIDlist As New List(Of CIDStatus)

    ''' <summary>
    ''' Returns a DataSet with one table and one row per company/license-code pair in HTCompany.
    ''' Company IDs come from the IDs-and-products call: each child of the reply's root gives its
    ''' first child's text, and the ID "744" is left out. BuildCompanyInfo then fills HTCompany from
    ''' the cache file, so when that file already exists the rows show its contents rather than
    ''' fresh data.
    ''' </summary>
    <WebMethod()> _
    Public Function getAllLicenses() As DataSet

        Dim AllLicenses As New DataSet
        Dim tblLicenses As New DataTable
        Dim webserv As Nalpeiron.RalvevexWSSoapClient = New Nalpeiron.RalvevexWSSoapClient("RalvevexWSSoap")
        webserv.Open()

        Dim ComponySearchAuth As String = "<auth><username>YOUR_USERNAME</username><password>YOUR_PASSWORD</password><customerid>YOUR_CUSTOMER_ID</customerid></auth>"

        Dim xmlDoc = New XmlDocument()

        Dim tmpStr As String = webserv.GetRalvevexCompanyIDsandProducts(ComponySearchAuth)

        Dim CompanyIDs As New List(Of String)

        xmlDoc.LoadXml(tmpStr)

        Dim Node As XmlNode
        Dim ID As String

        For Each Node In xmlDoc.ChildNodes(0).ChildNodes
            ID = Node.ChildNodes(0).InnerText
            If Not ID = "744" Then
                CompanyIDs.Add(ID)
            End If
        Next

        Dim NumLic As String
        BuildCompanyInfo(CompanyIDs, ComponySearchAuth, webserv, NumLic)
        Dim tblCIDCol, tblNumLICol, tblCompanyCol, tblLicCodeCol As DataColumn


        tblCIDCol = New DataColumn("CompanyID")
        tblNumLICol = New DataColumn("LicenseCount")
        tblCompanyCol = New DataColumn("Company")
        tblLicCodeCol = New DataColumn("LicenseCode")

        tblLicenses.Columns.Add(tblCIDCol)
        tblLicenses.Columns.Add(tblNumLICol)
        tblLicenses.Columns.Add(tblCompanyCol)
        tblLicenses.Columns.Add(tblLicCodeCol)

        ' HTCompany is a SortedDictionary, so rows come out ordered by the key text. The
        ' comparison is textual, so for example "12-..." sorts before "9-...".
        For Each Company As CompanyInfo In HTCompany.Values
            Dim tblLicRow As DataRow = tblLicenses.NewRow
            tblLicRow("CompanyID") = Company.CompanyID
            tblLicRow("Company") = Company.CompanyName
            tblLicRow("LicenseCode") = Company.LicenseCode
            tblLicRow("LicenseCount") = Company.numLicenses
            tblLicenses.Rows.Add(tblLicRow)
        Next

        AllLicenses.Tables.Add(tblLicenses)

        Return AllLicenses

    End Function

    ''' <summary>
    ''' Deactivates one computer's activation of a license code and reports the outcome through both
    ''' the ByRef Result and the return value. An empty computer ID returns at once without
    ''' contacting the service. Only a reply of exactly "OK" counts as success. Code and CompName
    ''' are HTML-encoded before they are placed inside XML elements.
    ''' </summary>
    Public Function DeactivateLicense(Code As String, CompName As String, ByRef Result As String) As String
        If CompName = "" Then
            Result = "License deactivation failed - No computer ID supplied."
            Return Result
        End If

        Dim CID As String
        Dim CName As String

        Dim webserv As Nalpeiron.RalvevexWSSoapClient = New Nalpeiron.RalvevexWSSoapClient("RalvevexWSSoap")
        webserv.Open()

        Dim ComponySearchAuth As String = "<auth><username>YOUR_USERNAME</username><password>YOUR_PASSWORD</password><customerid>YOUR_CUSTOMER_ID</customerid></auth>"

        Dim strLicQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><licensecode>" & HttpUtility.HtmlEncode(Code) & "</licensecode><computerid>" & HttpUtility.HtmlEncode(CompName) & "</computerid></data>"

        Dim xmlDoc = New XmlDocument()

        Dim tmpStr As String = webserv.DeleteLicenseCodeActivity(ComponySearchAuth, strLicQuery)
        If tmpStr = "OK" Then
            Result = "Successfully deactivated license for computer ID "
        Else
            Result = "License deactivation failed for computer ID "
        End If

        ' The second query asks for the license record alone, without a computer ID. Its reply's
        ' root element holds the license fields, among them shafercompanyid, which the next step
        ' needs.
        strLicQuery = "<data><productid>YOUR_PRODUCT_ID</productid><licensecode>" & HttpUtility.HtmlEncode(Code) & "</licensecode></data>"
        tmpStr = webserv.GetLicenseCode(ComponySearchAuth, strLicQuery)

        xmlDoc.LoadXml(tmpStr)

        For Each Node As XmlNode In xmlDoc.ChildNodes(0)
            If Node.Name = "shafercompanyid" Then
                CID = Node.InnerText
                Exit For
            End If
        Next

        strLicQuery = "<data><productid>YOUR_PRODUCT_ID</productid><shafercompanyid>" & CID & "</shafercompanyid></data>"
        tmpStr = webserv.GetRalvevexCompanyInfo(ComponySearchAuth, strLicQuery)

        xmlDoc.LoadXml(tmpStr)

        ' The company-info reply sits one level deeper than the license reply: the fields such as
        ' Company are children of the root's first child.
        For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes(0)
            If Node.Name = "Company" Then
                CName = Node.InnerText
                Exit For
            End If
        Next
        webserv.Close()

        Return Result
    End Function
    ''' <summary>
    ''' Fills HTCompany from "Company Details.txt" in the site root. UpdateCompanyInfoFile creates
    ''' the file only when it is missing, so once written the file acts as a cache until it is
    ''' deleted. Each line reads CompanyID;name;third field;license codes. For example,
    ''' "12;Name;X;L1,L2" gives LicenseCode "L1,L2" and numLicenses "2", the count of
    ''' comma-separated codes. A line with fewer than four fields makes vals(3) throw.
    ''' </summary>
    Public Sub BuildCompanyInfo(CompanyIds As List(Of String), Auth As String, webserv As Nalpeiron.RalvevexWSSoapClient, ByRef numLicenses As String)
        Dim DirPath As String
        Dim fileNum As Integer

        DirPath = Server.MapPath("/")
        ' FreeFile returns an unused legacy file number. That same number must be passed to
        ' FileOpen, EOF, LineInput and FileClose.
        fileNum = FreeFile()

        If System.IO.File.Exists(DirPath & "Company Details.txt") Then
            FileOpen(fileNum, DirPath & "Company Details.txt", OpenMode.Input)
        Else
            UpdateCompanyInfoFile(CompanyIds, Auth, webserv)
            FileOpen(fileNum, DirPath & "Company Details.txt", OpenMode.Input)
        End If

        Dim lineIn As String

        While Not EOF(fileNum)
            lineIn = LineInput(fileNum)
            Dim vals() As String
            vals = Split(lineIn, ";")
            Dim Company As New CompanyInfo
            Company.CompanyID = vals(0)
            Company.CompanyName = vals(1)
            Company.SalesForceID = vals(2)
            Company.LicenseCode = vals(3)
            Company.numLicenses = Split(vals(3), ",").Length.ToString

            ' The key joins ID and code with "-". SortedDictionary.Add throws on a repeated key,
            ' so each CompanyID/LicenseCode pair may appear only once across the file.
            HTCompany.Add(Company.CompanyID & "-" & Company.LicenseCode, Company)
        End While


        FileClose(fileNum)

    End Sub

    ''' <summary>
    ''' Rewrites the cache file from the service, one line per company ID in the order given.
    ''' OpenMode.Output creates or truncates the file, so an exception partway through leaves only
    ''' the lines written so far, and BuildCompanyInfo later reads that file as it is. Each ID
    ''' triggers two service calls with the same query: one for the license codes and one for the
    ''' company details.
    ''' </summary>
    Public Sub UpdateCompanyInfoFile(CompanyIds As List(Of String), Auth As String, webserv As Nalpeiron.RalvevexWSSoapClient)

        Dim xmldoc = New XmlDocument()

        Dim DirPath As String
        Dim fileNum As Integer

        DirPath = Server.MapPath("/")
        fileNum = FreeFile()

        FileOpen(fileNum, DirPath & "Company Details.txt", OpenMode.Output)

        For Each CID As String In CompanyIds
            Dim strLicQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><shafercompanyid>" & CID & "</shafercompanyid></data>"
            Dim LicenseList As String = webserv.GetLicenseCodesForRalvevexCompany(Auth, strLicQuery)
            Dim CompanyXml As String = webserv.GetRalvevexCompanyInfo(Auth, strLicQuery)
            xmldoc.LoadXml(CompanyXml)

            Dim CompName As String = ""
            Dim CompSearch1 As String = ""
            ' Names are compared upper-cased, so Company and COMPANY both match. A missing field
            ' leaves an empty string in its place.
            For Each Node As XmlNode In xmldoc.ChildNodes(0).ChildNodes(0).ChildNodes
                If Node.Name.ToUpper = "COMPANY" Then CompName = Node.InnerText
                If Node.Name.ToUpper = "SEARCH1" Then CompSearch1 = Node.InnerText
            Next

            LicenseList.Replace(",", ";")
            ' Fields are joined with ";" without escaping, so BuildCompanyInfo's split stays
            ' aligned only while the name and SEARCH1 text contain no semicolon. The license list
            ' keeps its commas and lands whole in the fourth field.
            Dim lineOut As String = CID & ";" & CompName & ";" & CompSearch1 & ";" & LicenseList
            PrintLine(fileNum, lineOut)
        Next

        FileClose(fileNum)

    End Sub

    ''' <summary>
    ''' Returns a one-row table describing a license code, with one string column per child of the
    ''' reply's root, each defaulting to "". enabledforuse "-1" becomes "False" and any other value
    ''' becomes "True". licensetype 0, 1 and 2 become Perpetual, Subscription and Expire Date; other
    ''' values stay as given. Features and activations are not read here.
    ''' </summary>
    Public Function getLicenseInfo(ACode As String) As DataTable
        Dim tblLicenses As New DataTable()
        CIDlist.Clear()

        Dim webserv As Nalpeiron.RalvevexWSSoapClient = New Nalpeiron.RalvevexWSSoapClient("RalvevexWSSoap")
        webserv.Open()

        Dim ComponySearchAuth As String = "<auth><username>YOUR_USERNAME</username><password>YOUR_PASSWORD</password><customerid>YOUR_CUSTOMER_ID</customerid></auth>"

        Dim strLicQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><licensecode>" & HttpUtility.HtmlEncode(ACode) & "</licensecode></data>"

        Dim xmlDoc = New XmlDocument()

        Dim tmpStr As String = webserv.GetLicenseCode(ComponySearchAuth, strLicQuery)

        Try
            xmlDoc.LoadXml(tmpStr)
        Catch ex As Exception
            ' Runs when the reply is not well-formed XML. It keeps the text up to and including
            ' the second "</licensecode>" tag, searching from 20 characters after the first tag
            ' starts. Example: first tag at 100, search from 120, second tag found at 300, so
            ' Substring(0, 314) ends right after the 14-character tag. With no second tag, IndexOf
            ' gives -1 and only 13 characters remain; that text fails to parse and the exception
            ' propagates.
            tmpStr = tmpStr.Substring(0, tmpStr.IndexOf("</licensecode>", tmpStr.IndexOf("</licensecode>") + 20) + 14)
            xmlDoc.LoadXml(tmpStr)
        End Try

        Dim tblCol As DataColumn

        ' Column names come from the reply's element names, so the table's shape follows whatever
        ' fields the service returns. A repeated element name makes Columns.Add throw here.
        For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
            tblCol = New DataColumn(Node.Name, GetType(System.String))
            tblCol.DefaultValue = ""
            tblLicenses.Columns.Add(tblCol)
        Next

        Dim tblLicRow As DataRow = tblLicenses.NewRow

        For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
            tblLicRow(Node.Name) = Node.InnerText

            If Node.Name = "enabledforuse" Then
                If tblLicRow(Node.Name) = "-1" Then
                    tblLicRow(Node.Name) = "False"
                Else
                    tblLicRow(Node.Name) = "True"
                End If
            End If

            If Node.Name = "licensetype" Then
                If tblLicRow(Node.Name) = "0" Then
                    tblLicRow(Node.Name) = "Perpetual"
                ElseIf tblLicRow(Node.Name) = "1" Then
                    tblLicRow(Node.Name) = "Subscription"
                ElseIf tblLicRow(Node.Name) = "2" Then
                    tblLicRow(Node.Name) = "Expire Date"
                End If
            End If

            ' Reads subscriptionperiod from the row, so that element must come before
            ' subscriptionenddate in the reply. Otherwise the column still holds its default ""
            ' and the end date becomes " Days". With period "30" the end date is replaced by "30
            ' Days". With "0" the date text is kept, and only a blank value turns into "Never
            ' Expires".
            If Node.Name = "subscriptionenddate" Then
                If tblLicRow("subscriptionperiod") = "0" Then

                Else
                    tblLicRow(Node.Name) = tblLicRow("subscriptionperiod") & " Days"
                End If

                If tblLicRow(Node.Name).ToString.Trim = "" Then tblLicRow(Node.Name) = "Never Expires"

            End If

        Next

        tblLicenses.Rows.Add(tblLicRow)
        Return tblLicenses

    End Function


    ''' <summary>
    ''' Feature table shared by elGetFeatures and getAllLicenseInfo. It is keyed by the two-digit
    ''' code that follows the M or S prefix in feature node names.
    ''' </summary>
    Dim elFeatures As New Dictionary(Of String, Feature)

    ''' <summary>
    ''' Rebuilds elFeatures with fresh Feature objects, so flags, seats and versions from an earlier
    ''' lookup are reset. Each key equals Code without its leading "S": key "61" goes with Code
    ''' "S61". Leading spaces in names are kept and appear in the Application column. The third
    ''' argument is the element name that getAllLicenseInfo matches against aaudf children and
    ''' stores in ActList.
    ''' </summary>
    Friend Function elGetFeatures() As Dictionary(Of String, Feature)
        elFeatures.Clear()

        elFeatures.Add("06", New Feature("RENVEVIA Arrow", "S06", "Arrow"))
        elFeatures.Add("61", New Feature("     Arrow GSC", "S61", "ArrowGSC"))
        elFeatures.Add("65", New Feature("     Arrow APS", "S65", "ArrowAPS"))
        elFeatures.Add("66", New Feature("     Arrow ANS", "S66", "ArrowANS"))
        elFeatures.Add("01", New Feature("RENVEVIA Fathom", "S01", "Fathom"))
        elFeatures.Add("51", New Feature("     Fathom GSC", "S51", "FathomGSC"))
        elFeatures.Add("53", New Feature("     Fathom SSL", "S53", "FathomSSL"))
        elFeatures.Add("52", New Feature("     Fathom XTS", "S52", "FathomXTS"))
        elFeatures.Add("55", New Feature("     Fathom APS", "S55", "FathomAPS"))
        elFeatures.Add("56", New Feature("     Fathom ANS", "S56", "FathomANS"))
        elFeatures.Add("02", New Feature("RENVEVIA Fathom Student", "S02", "FathomStudent"))
        elFeatures.Add("09", New Feature("RENVEVIA Impulse", "S09", "Impulse"))
        elFeatures.Add("74", New Feature("     Impulse PFA", "S74", "ImpulsePFA"))
        elFeatures.Add("73", New Feature("     Impulse SSL", "S73", "ImpulseSSL"))
        elFeatures.Add("10", New Feature("RENVEVIA Chempak Data", "S10", "Chempak"))
        elFeatures.Add("12", New Feature("RENVEVIA ChempakViewer", "S12", "ChempakViewer"))
        elFeatures.Add("08", New Feature("RENVEVIA Steam Calc", "S08", "SteamCalc"))

        Return elFeatures

    End Function

    ''' <summary>
    ''' Returns three tables in fixed order: index 0 holds the license fields in one row, index 1
    ''' one row per active computer, index 2 one row per known feature. The license, with details,
    ''' and its activation list are fetched up front. While walking the license fields, feature
    ''' flags go into elFeatures and, for each computer ID, the names of the features it holds go
    ''' into ActList. isDeactivateAuth is only ever set to True here, so the caller's value stands
    ''' otherwise.
    ''' </summary>
    Public Function getAllLicenseInfo(ACode As String, ByRef isDeactivateAuth As Boolean) As DataSet
        Dim AllLicInfo As New DataSet
        Dim tblLicInfo As New DataTable()
        Dim tbldUserDefined As New DataTable()      ' second table, will contain the computer ID information
        Dim tblAAFeatures As New DataTable()    ' This is table is for showing the AA Modules and license status

        CIDlist.Clear()

        elGetFeatures()

        Dim secbinding As New ServiceModel.BasicHttpsBinding
        ' Change the size to 1MB to make sure that all licenses can be queried as they returned over max size for some AAs
        secbinding.MaxReceivedMessageSize = 1000000
        ' The endpoint comes from the LicensingServiceAddress app setting and uses an HTTPS
        ' binding built in code, rather than a named client configuration.
        Dim secAdd As New ServiceModel.EndpointAddress(System.Configuration.ConfigurationManager.AppSettings("LicensingServiceAddress"))
        Dim webserv As Nalpeiron.RalvevexWSSoapClient = New Nalpeiron.RalvevexWSSoapClient(secbinding, secAdd)
        webserv.Open()

        Dim ComponySearchAuth As String = "<auth><username>YOUR_USERNAME</username><password>YOUR_PASSWORD</password><customerid>YOUR_CUSTOMER_ID</customerid></auth>"

        Dim strLicQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><licensecode>" & HttpUtility.HtmlEncode(ACode) & "</licensecode><details>1</details></data>"
        Dim strActQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><licensecode>" & HttpUtility.HtmlEncode(ACode) & "</licensecode><activated>1</activated></data>"

        Dim xmlDoc = New XmlDocument()

        ' Get the license info
        Dim tmpStr As String = webserv.GetLicenseCode(ComponySearchAuth, strLicQuery)

        ' Get all activations for the license
        Dim tmpActivations = webserv.GetLicenseCodeActivity(ComponySearchAuth, strActQuery)

        Try
            xmlDoc.LoadXml(tmpStr)
        Catch ex As Exception
            ' Same fallback as in getLicenseInfo: keep the reply up to the second closing
            ' licensecode tag and parse again.
            tmpStr = tmpStr.Substring(0, tmpStr.IndexOf("</licensecode>", tmpStr.IndexOf("</licensecode>") + 20) + 14)
            xmlDoc.LoadXml(tmpStr)

        End Try

        ' Maps a computer ID to a comma-separated list of feature element names, for example "X,
        ' Y" for a computer listed under two M nodes. Used at the end to rewrite each computer's
        ' status.
        Dim ActList As New Dictionary(Of String, String)

        Dim tblCol As DataColumn

        ' Get Info table columns
        For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
            tblCol = New DataColumn(Node.Name, GetType(System.String))
            tblCol.DefaultValue = ""
            ' A repeated element name is skipped here instead of throwing, so it gets a single
            ' column and the row below keeps the last value written to it.
            Try
                tblLicInfo.Columns.Add(tblCol)
            Catch ex As Exception

            End Try
        Next

        Dim tblLicRow As DataRow = tblLicInfo.NewRow

        For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
            tblLicRow(Node.Name) = Node.InnerText

            If Node.Name = "enabledforuse" Then
                If tblLicRow(Node.Name) = "-1" Then
                    tblLicRow(Node.Name) = "NO"
                Else
                    tblLicRow(Node.Name) = "YES"
                End If
            End If

            If Node.Name = "licensetype" Then
                If tblLicRow(Node.Name) = "0" Then
                    tblLicRow(Node.Name) = "Perpetual"
                ElseIf tblLicRow(Node.Name) = "1" Then
                    tblLicRow(Node.Name) = "Subscription"
                ElseIf tblLicRow(Node.Name) = "2" Then
                    tblLicRow(Node.Name) = "Expire Date"
                End If
            End If

            If Node.Name = "subscriptionenddate" Then
                If tblLicRow("subscriptionperiod") = "0" Then

                Else
                    tblLicRow(Node.Name) = tblLicRow("subscriptionperiod") & " Days"
                End If

                If tblLicRow(Node.Name).ToString.Trim = "" Then
                    tblLicRow(Node.Name) = "Never Expires"
                End If

            End If

            ' Replaces the company ID in the shafercompanyid column with the company name from the
            ' company-info call. That call's SEARCH1 text goes into the concurrentprocesses
            ' column, which must already exist from the license reply. xmlDoc is reloaded with
            ' this reply, so it no longer holds the license XML afterwards.
            If Node.Name = "shafercompanyid" Then
                Dim strSearch1 As String = "<data><productid>YOUR_PRODUCT_ID</productid><shafercompanyid>" & Node.InnerText & "</shafercompanyid></data>"
                tmpStr = webserv.GetRalvevexCompanyInfo(ComponySearchAuth, strSearch1)
                xmlDoc.LoadXml(tmpStr)
                For Each sNode As XmlNode In xmlDoc.ChildNodes(0).ChildNodes(0).ChildNodes
                    If sNode.Name.ToUpper = "COMPANY" Then
                        tblLicRow(Node.Name) = sNode.InnerText
                    End If
                    If sNode.Name.ToUpper = "SEARCH1" Then
                        tblLicRow("concurrentprocesses") = sNode.InnerText
                    End If
                Next
            End If

            ' Each child is named M or S plus a key into elFeatures; text starting with "ON" sets
            ' EnabledM or EnabledS. With exactly three attributes, attributes 1 and 2 give total
            ' and in-use seats through Val, so non-numeric text gives 0. M and S nodes write the
            ' same seat fields, so the later node wins. An unknown key throws
            ' KeyNotFoundException, which is swallowed, so that node is skipped.
            If Node.Name = "features" Then
                For Each sNode As XmlNode In Node.ChildNodes
                    Try
                        If sNode.Name.StartsWith("M") Then
                            elFeatures(sNode.Name.Substring(1)).EnabledM = sNode.InnerText.StartsWith("ON")
                            If sNode.Attributes.Count = 3 Then
                                elFeatures(sNode.Name.Substring(1)).SeatsTotal = Val(sNode.Attributes(1).InnerText)
                                elFeatures(sNode.Name.Substring(1)).SeatsInUse = Val(sNode.Attributes(2).InnerText)
                            End If

                            ' Children of an M node carry a computer ID in their first attribute.
                            ' Text nodes have no Attributes collection, hence the Nothing check.
                            ' When the ID is already present, the feature's AAVersion is appended
                            ' after ", ".
                            For Each ANode As XmlNode In sNode.ChildNodes
                                Try
                                    If ANode.Attributes Is Nothing Then

                                    ElseIf ActList.ContainsKey(ANode.Attributes(0).Value) Then
                                        ActList(ANode.Attributes(0).Value) = ActList(ANode.Attributes(0).Value) & ", " & elFeatures(sNode.Name.Substring(1)).AAVersion
                                    Else
                                        ActList.Add(ANode.Attributes(0).Value, elFeatures(sNode.Name.Substring(1)).AAVersion)

                                    End If

                                Catch ex As Exception

                                End Try
                            Next
                        ElseIf sNode.Name.StartsWith("S") Then
                            elFeatures(sNode.Name.Substring(1)).EnabledS = sNode.InnerText.StartsWith("ON")
                            If sNode.Attributes.Count = 3 Then
                                elFeatures(sNode.Name.Substring(1)).SeatsTotal = Val(sNode.Attributes(1).InnerText)   ' Number of seats
                                elFeatures(sNode.Name.Substring(1)).SeatsInUse = Val(sNode.Attributes(2).InnerText)
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                Next
            End If

            ' The child named in the check is split on ";", and any part equal to DEACTIVATE, in
            ' any case, grants deactivation. Any aaudf child whose name equals a feature's
            ' AAVersion and whose text is numeric sets that feature's Version.
            If Node.Name = "aaudf" Then
                For Each sNode As XmlNode In Node.ChildNodes
                    If sNode.Name = "RENVEVIAFeatures" Then
                        Dim sAAud() As String = Split(sNode.InnerXml, ";")
                        For Each sStr As String In sAAud
                            If sStr.ToUpper = "DEACTIVATE" Then
                                isDeactivateAuth = True
                            End If
                        Next
                    End If

                    For Each ft As Feature In elFeatures.Values

                        Try
                            If ft.AAVersion = sNode.Name Then
                                Try
                                    If IsNumeric(sNode.InnerText) Then
                                        ft.Version = sNode.InnerText
                                    End If
                                Catch ex As Exception

                                End Try

                            End If
                        Catch ex As Exception

                        End Try
                    Next


                Next
            End If

        Next

        tblLicInfo.Rows.Add(tblLicRow)

        tblAAFeatures.Columns.Add("Checked", GetType(Boolean))
        tblAAFeatures.Columns.Add("Application")
        tblAAFeatures.Columns.Add("Version")
        tblAAFeatures.Columns.Add("EnabledS")
        tblAAFeatures.Columns.Add("EnabledM")
        tblAAFeatures.Columns.Add("SeatsTotal")
        tblAAFeatures.Columns.Add("SeatsInUse")
        tblAAFeatures.Columns.Add("Module")

        ' Fill the Features table with Features (Fathom, Arrow, Steam Calc etc)
        For Each ft As Feature In elFeatures.Values
            Dim AARow As DataRow = tblAAFeatures.NewRow
            AARow("Checked") = True
            AARow("Application") = ft.Name
            AARow("Version") = ft.Version
            AARow("EnabledS") = IIf(ft.EnabledS, "YES", "NO")
            AARow("EnabledM") = IIf(ft.EnabledM, "YES", "NO")
            AARow("SeatsTotal") = ft.SeatsTotal
            AARow("SeatsInUse") = ft.SeatsInUse
            ' Features enabled in neither mode show blank version and seat cells instead of the -1
            ' and 0 defaults.
            If ft.EnabledM = False And ft.EnabledS = False Then
                AARow("Version") = ""
                AARow("SeatsTotal") = ""
                AARow("SeatsInUse") = ""
            End If


            ' Turns the S code into its M counterpart: "S61" becomes "M61", matching the M node
            ' names in the license reply.
            AARow("Module") = ft.Code.Replace("S", "M")
            tblAAFeatures.Rows.Add(AARow)
        Next

        ' Get the computerid and check for inuse status
        Dim nodecount As Integer = 0

        ' From here xmlDoc holds the activation list; each root child is one activation with
        ' computerid and status elements.
        xmlDoc.LoadXml(tmpActivations)

        Dim clients As List(Of String)
        clients = New List(Of String)
        Dim isUseFound, isUseReset As Boolean
        isUseFound = False
        isUseReset = False

        For Each Node As XmlNode In xmlDoc.ChildNodes(0)
            Dim CID As String = ""
            Dim CStat As String = ""
            For Each sNode As XmlNode In Node.ChildNodes
                If sNode.Name = "computerid" Then
                    CID = sNode.InnerText
                End If
                ' Only ACTIVATED entries count. They become "IN USE" and increment nodecount,
                ' which counts every such activation even when a computer ID repeats. Other
                ' statuses are blanked and skipped below.
                If sNode.Name = "status" Then
                    CStat = sNode.InnerText
                    If CStat = "ACTIVATED" Then
                        CStat = "IN USE"
                        nodecount += 1
                    Else
                        CStat = ""
                    End If
                End If
            Next
            Try
                Dim CIDStat As CIDStatus = Nothing
                CIDStat.CID = CID
                CIDStat.Status = CStat

                ' clients holds a CID & "IN USE" string for each activation already seen. An exact
                ' match means the computer is already listed, so nothing is added. If an earlier
                ' entry only starts with this CID, the last CIDlist entry is replaced by the
                ' current one. Example: after "ABC", the ID "AB" matches the start of "ABCIN USE".
                ' Both flags are cleared after each activation.
                If CStat = "IN USE" Then
                    For Each UClient As String In clients
                        If UClient = CID & CStat Then
                            isUseFound = True
                        End If
                        If isUseFound Then
                            Exit For
                        End If
                        If UClient.Substring(0, CID.Length) = CID And CStat = "IN USE" Then
                            isUseReset = True
                            isUseFound = True
                        End If
                    Next

                    If isUseReset Then
                        CIDlist.RemoveAt(CIDlist.Count - 1)
                        CIDlist.Add(CIDStat)
                    End If

                    If isUseFound = False Then
                        CIDlist.Add(CIDStat)
                    End If

                    clients.Add(CID & CStat)

                    isUseFound = False

                    isUseReset = False

                End If
            Catch ex As Exception
                Stop
            End Try

        Next

        ' Overwrites clientsallowed with the count of ACTIVATED entries, so three activations give
        ' "3" whatever the license reply held. The column must exist in the reply.
        tblLicInfo.Rows(0)("clientsallowed") = nodecount.ToString

        ' tbldUserDefined will be filled with computer ID info
        BuildComputerTable(tbldUserDefined, ComponySearchAuth, webserv)

        ' For computers found in ActList, "IN USE" is replaced by their feature list. All other
        ' rows, and any row whose update throws, read "License Activated - nothing checked out".
        For Each dRow As DataRow In tbldUserDefined.Rows
            Try
                If ActList.ContainsKey(dRow("computerid").ToString) Then

                    dRow("licensestatus") = _
                        dRow("licensestatus").replace("IN USE", ActList(dRow("computerid").ToString))
                Else
                    dRow("licensestatus") = "License Activated - nothing checked out"
                End If
            Catch ex As Exception
                dRow("licensestatus") = "License Activated - nothing checked out"

            End Try
        Next

        AllLicInfo.Tables.Add(tblLicInfo)
        AllLicInfo.Tables.Add(tbldUserDefined)
        AllLicInfo.Tables.Add(tblAAFeatures)

        Return AllLicInfo

    End Function

    ''' <summary>
    ''' Adds three string columns and one row per CIDlist entry, so getAllLicenseInfo must have
    ''' filled CIDlist first. Each ID is looked up with the system-details call only to get its
    ''' computername. An unparseable reply leaves the document empty and the name blank. Any other
    ''' exception skips that computer without adding a row.
    ''' </summary>
    Public Sub BuildComputerTable(tblCID As DataTable, Auth As String, webserv As Nalpeiron.RalvevexWSSoapClient)

        Dim tblCNameCol As New DataColumn("computername", GetType(System.String))
        tblCNameCol.DefaultValue = ""
        tblCID.Columns.Add(tblCNameCol)

        Dim tblCIDCol As New DataColumn("computerid", GetType(System.String))
        tblCIDCol.DefaultValue = ""
        tblCID.Columns.Add(tblCIDCol)

        Dim tblLicStatCol As New DataColumn("licensestatus", GetType(System.String))
        tblLicStatCol.DefaultValue = ""
        tblCID.Columns.Add(tblLicStatCol)

        For Each CIDItem As CIDStatus In CIDlist
            Try
                Dim tblIDRow As DataRow = tblCID.NewRow
                Dim strCIDQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><computerid>" & HttpUtility.HtmlEncode(CIDItem.CID) & "</computerid></data>"
                Dim xmlDoc = New XmlDocument()

                Dim tmpStr2 As String = webserv.GetSystemDetails(Auth, strCIDQuery)
                Try
                    xmlDoc.LoadXml(tmpStr2)
                Catch ex As Exception

                End Try
                ' An empty document means LoadXml failed above. ChildNodes(0) would then throw, so
                ' the count is tested first.
                If xmlDoc.ChildNodes.Count = 0 Then

                ElseIf xmlDoc.ChildNodes(0).ChildNodes.Count > 0 Then
                    For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
                        If Node.Name = "computername" Then tblIDRow("computername") = Node.InnerText
                    Next
                End If

                tblIDRow("computerid") = CIDItem.CID
                tblIDRow("licensestatus") = CIDItem.Status
                tblCID.Rows.Add(tblIDRow)

            Catch ex As Exception
                Continue For  ' caused by non-use computer ids (still present even when the license is deactivated)

            End Try

        Next

    End Sub

    ''' <summary>
    ''' Returns a one-row table of system details for one computer ID. Spaces in the ID become "+"
    ''' before encoding, so "ab cd" is sent as "ab+cd". The three fixed columns come first, then one
    ''' column per other reply field, and every field is copied into the row. An empty reply gives a
    ''' row holding only the given ID.
    ''' </summary>
    Public Function getComputerInfo(CID As String) As DataSet

        Dim tblComputerInfo As New DataTable()
        Dim AllComputerInfo As New DataSet

        Dim webserv As Nalpeiron.RalvevexWSSoapClient = New Nalpeiron.RalvevexWSSoapClient("RalvevexWSSoap")
        webserv.Open()

        Dim CIDAuth As String = "<auth><username>YOUR_USERNAME</username><password>YOUR_PASSWORD</password><customerid>YOUR_CUSTOMER_ID</customerid></auth>"

        ' Build the query here
        Dim strCIDQuery As String = "<data><productid>YOUR_PRODUCT_ID</productid><computerid>" & HttpUtility.HtmlEncode(CID.Replace(" ", "+")) & "</computerid></data>"

        Dim xmlDoc = New XmlDocument()

        Dim tmpStr = webserv.GetSystemDetails(CIDAuth, strCIDQuery)

        xmlDoc.LoadXml(tmpStr)
        Dim FeaturesDone As Boolean = False

        ' Build the columns here
        Dim tblCNameCol As New DataColumn("computername", GetType(System.String))
        tblCNameCol.DefaultValue = ""
        tblComputerInfo.Columns.Add(tblCNameCol)

        Dim tblCIDCol As New DataColumn("computerid", GetType(System.String))
        tblCIDCol.DefaultValue = ""
        tblComputerInfo.Columns.Add(tblCIDCol)

        Dim tblLicStatCol As New DataColumn("licensestatus", GetType(System.String))
        tblLicStatCol.DefaultValue = ""
        tblComputerInfo.Columns.Add(tblLicStatCol)

        ' If we do not already have all of the computer column names then we need to get them
        If FeaturesDone = False Then
            ' First time in
            ' This ensures that we have all available features
            ' Fill the header row with Features

            If xmlDoc.ChildNodes(0).ChildNodes.Count > 0 Then
                For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
                    Dim vCaption As String = ""
                    ' vSkip ends False for the three fixed names, which already exist as columns.
                    ' Continue For skips them, because adding a column with an existing name
                    ' throws. Every other field gets its own column with an empty caption.
                    Dim vSkip As Boolean = True
                    Select Case Node.Name
                        Case "computerid", "licensestatus", "computername"
                            vSkip = False
                        Case Else
                            Exit Select
                    End Select

                    If vSkip = False Then Continue For
                    Dim tblCol As New DataColumn(Node.Name, GetType(System.String))
                    tblCol.Caption = vCaption
                    tblCol.DefaultValue = ""
                    tblComputerInfo.Columns.Add(tblCol)
                Next

                ' Once you've expanded the columns once, do not do it again - as this info is always the same
                FeaturesDone = True

            End If
        End If


        Dim tblLicInfoRow As DataRow = tblComputerInfo.NewRow

        If xmlDoc.ChildNodes(0).ChildNodes.Count > 0 Then
            For Each Node As XmlNode In xmlDoc.ChildNodes(0).ChildNodes
                tblLicInfoRow(Node.Name) = Node.InnerText
            Next
        Else
            tblLicInfoRow("computerid") = CID
        End If

        tblComputerInfo.Rows.Add(tblLicInfoRow)

        AllComputerInfo.Tables.Add(tblComputerInfo)

        getComputerInfo = AllComputerInfo

    End Function

    ''' <summary>
    ''' Holds one line of the company cache file; numLicenses is text holding the count of
    ''' comma-separated codes.
    ''' </summary>
    Public Class CompanyInfo
        Public Property CompanyID As String
        Public Property SalesForceID As String
        Public Property CompanyName As String
        Public Property LicenseCode As String
        Public Property numLicenses As String
    End Class

    ''' <summary>
    ''' Per-feature state rebuilt by elGetFeatures. The S and M flags and the seats come from the
    ''' features element, and Version comes from aaudf. An enabled feature with no numeric aaudf
    ''' entry shows the default -1.
    ''' </summary>
    Friend Class Feature
        Public Property Name As String
        Public Property Code As String
        Public Property AAVersion As String
        Public Property Version As Integer = -1     ' for AAUDF versions or the license version
        Public Property EnabledS As Boolean = False
        Public Property EnabledM As Boolean = False
        Public Property SeatsTotal As Integer = 0
        Public Property SeatsInUse As Integer = 0
        Public Sub New(ByVal sName As String, ByVal sCode As String, ByVal sAAVersion As String)
            Me.Name = sName
            Me.Code = sCode
            Me.AAVersion = sAAVersion
        End Sub
    End Class

    ''' <summary>
    ''' A value type, so a variable set to Nothing is a zeroed instance whose fields can be assigned
    ''' directly. CIDlist stores copies of it.
    ''' </summary>
    Public Structure CIDStatus
        Public CID As String
        Public Status As String
    End Structure

    ''' <summary>
    ''' Company rows keyed by CompanyID-LicenseCode; BuildCompanyInfo fills it and getAllLicenses
    ''' reads it.
    ''' </summary>
    Friend HTCompany As New SortedDictionary(Of String, CompanyInfo)

End Class
