' Two worker classes each wrap one unit of work for the thread pool. The constructor stores the
' inputs and a ManualResetEvent, and ThreadPoolCallBack does the work and then sets that event so
' a caller can wait for the item to finish. BuildComputerTableT asks the web service for one
' computer ID's system details and fills the name, ID, status and code columns of a given DataRow.
' BuildCompanyInfoT fetches one company's license codes and details and adds one CompanyInfo per
' code to a sorted dictionary shared through the constructor.
Imports System.Threading
Imports System.Web
Imports System.Xml
Imports CodeBase.Service1
Imports CodeBase.Nalpeiron

''' <summary>
''' Builds the Computer information in a thread
''' </summary>
Friend Class BuildComputerTableT
    Private mRow As DataRow
    Private mCID As String = ""
    Private mAuth As String = ""
    Private mStatus As String = ""
    Private mWebserv As RalvevexWSSoapClient
    ''' <summary>
    ''' Set once the row work returns, which lets a waiting caller know this item is finished.
    ''' </summary>
    Private mDoneEvent As ManualResetEvent
    Private mCode As String = ""

    Public ReadOnly Property Row As DataRow
        Get
            Return mRow
        End Get
    End Property

    Public ReadOnly Property CID As String
        Get
            Return mCID
        End Get
    End Property

    Public ReadOnly Property Status As String
        Get
            Return mStatus
        End Get
    End Property

    Public ReadOnly Property Auth As String
        Get
            Return mAuth
        End Get
    End Property

    Public ReadOnly Property Webserv As RalvevexWSSoapClient
        Get
            Return mWebserv
        End Get
    End Property

    ''' <summary>
    ''' Only stores its arguments; no service call happens until ThreadPoolCallBack runs.
    ''' </summary>
    Public Sub New(drRow As DataRow, sCID As String, sStatus As String, sAuth As String, sWebserv As RalvevexWSSoapClient, doneEvent As ManualResetEvent, Code As String)
        mRow = drRow
        mCID = sCID
        mAuth = sAuth
        mStatus = sStatus
        mWebserv = sWebserv
        mDoneEvent = doneEvent
        mCode = Code

    End Sub

    ''' <summary>
    ''' The context must convert to Integer; a value that cannot convert throws here, before the
    ''' work, and the event is left unset.
    ''' </summary>
    Sub ThreadPoolCallBack(threadContext As Object)
        Dim threadIndex As Integer = CType(threadContext, Integer)
        BuildComputerRow(mRow, mCID, mStatus, mAuth, mWebserv, mCode)
        ' BuildComputerRow catches its own exceptions, so this line is reached whenever the cast
        ' above succeeded.
        mDoneEvent.Set()
    End Sub

    ''' <summary>
    ''' The row's table must have computername, computerid, licensestatus and licensecode columns; a
    ''' missing one throws into the outer catch.
    ''' </summary>
    Private Sub BuildComputerRow(cidrw As DataRow, CID As String, Status As String, auth As String, webserv As RalvevexWSSoapClient, Code As String)
        Try
            ' CID is HTML-encoded so markup characters stay inside the computerid element, e.g.
            ' "A&B" is sent as "A&amp;B".
            Dim data As String = "<data><productid>5562300100</productid><computerid>" & HttpUtility.HtmlEncode(CID) & _
                                 "</computerid></data>"

            Dim xDoc As New XmlDocument
            Dim xmlResponse As String = webserv.GetSystemDetails(auth, data)

            ' A response that fails to parse leaves xDoc with no nodes, which the check below
            ' treats as "no name found".
            Try
                xDoc.LoadXml(xmlResponse)
            Catch ex As Exception

            End Try

            ' Only direct children of the root element are scanned, and only computername is used;
            ' without it the name column keeps its old value.
            If xDoc.ChildNodes.Count = 0 Then

            ElseIf xDoc.ChildNodes(0).ChildNodes.Count > 0 Then
                For Each xnode As XmlNode In xDoc.ChildNodes(0).ChildNodes
                    If xnode.Name = "computername" Then cidrw("computername") = xnode.InnerText
                Next
            End If

            ' These columns are written even when no name came back, provided nothing above threw.
            cidrw("computerid") = CID
            cidrw("licensestatus") = Status
            cidrw("licensecode") = Code

        Catch ex As Exception
            ' Any exception ends the row build early, so the row can be partly filled; the ID goes
            ' only to debug output.
            Debug.WriteLine(CID)
        End Try

    End Sub

End Class

''' <summary>
''' Builds the CompanyInfo in a thread
''' </summary>
Friend Class BuildCompanyInfoT
    Private mCI As CompanyInfo
    ''' <summary>
    ''' Shared result map keyed "CompanyID-LicenseCode", filled by BuildCompanyInfoItem.
    ''' </summary>
    Private mCIList As SortedDictionary(Of String, CompanyInfo)
    Private mAuth As String = ""
    Private mWebserv As RalvevexWSSoapClient
    Private mDoneEvent As ManualResetEvent

    Public ReadOnly Property CI As CompanyInfo
        Get
            Return mCI
        End Get
    End Property

    Public ReadOnly Property CIList As SortedDictionary(Of String, CompanyInfo)
        Get
            Return mCIList
        End Get
    End Property

    Public ReadOnly Property Auth As String
        Get
            Return mAuth
        End Get
    End Property

    Public ReadOnly Property Webserv As RalvevexWSSoapClient
        Get
            Return mWebserv
        End Get
    End Property

    Public Sub New(ci As CompanyInfo, ciList As SortedDictionary(Of String, CompanyInfo), sAuth As String, sWebserv As RalvevexWSSoapClient, doneEvent As ManualResetEvent)
        mCI = ci
        mCIList = ciList
        mAuth = sAuth
        mWebserv = sWebserv
        mDoneEvent = doneEvent

    End Sub

    Sub ThreadPoolCallBack(threadContext As Object)
        Dim threadIndex As Integer = CType(threadContext, Integer)
        BuildCompanyInfoItem(mCI, mCIList, mAuth, mWebserv)
        mDoneEvent.Set()
    End Sub

    ''' <summary>
    ''' Both service calls send the same request payload for one company.
    ''' </summary>
    Private Sub BuildCompanyInfoItem(ci As CompanyInfo, HTCompany As SortedDictionary(Of String, CompanyInfo), auth As String, webserv As RalvevexWSSoapClient)
        Try
            Dim xDoc As New XmlDocument

            Dim data As String = "<data><productid>5562300100</productid><shafercompanyid>" & ci.CompanyID & "</shafercompanyid></data>"
            Dim LicenseCodes As String = webserv.GetLicenseCodesForRalvevexCompany(auth, data)
            Dim xmlResponse As String = webserv.GetRalvevexCompanyInfo(auth, data)

            ' Unlike the computer path, a parse failure here goes to the outer catch and nothing
            ' is added.
            xDoc.LoadXml(xmlResponse)
            Dim Name As String = ""
            Dim SFID As String = ""

            ' Reads the children of the root's first child; names are matched case-insensitively
            ' through ToUpper, and a later match overwrites an earlier one.
            For Each xnode As XmlNode In xDoc.ChildNodes(0).ChildNodes(0).ChildNodes
                If xnode.Name.ToUpper = "COMPANY" Then Name = xnode.InnerText
                If xnode.Name.ToUpper = "SEARCH1" Then SFID = xnode.InnerText
            Next

            ' For CompanyID 42 and codes "A1,B2", entries "42-A1" and "42-B2" are added; an empty
            ' code list still yields one entry, "42-".
            Dim lics() As String = LicenseCodes.Split(","c)
            For Each lic As String In lics
                ' The passed-in ci is also updated and ends with the last code; each dictionary
                ' entry is a separate new object.
                ci.CompanyName = Name
                ci.SalesForceID = SFID
                ci.LicenseCode = lic
                ' Add throws on an existing key, which ends the loop in the outer catch, so later
                ' codes are not added.
                HTCompany.Add(ci.CompanyID & "-" & lic, New CompanyInfo With {.CompanyID = ci.CompanyID, .CompanyName = Name, .SalesForceID = SFID, .LicenseCode = lic, .numLicenses = ci.numLicenses})
            Next
        Catch ex As Exception

        End Try

    End Sub

End Class
