' Stand-in for the usage-data web service (contract LorraFenWCF.IService1) that eLInfo's usage tabs
' call. It answers only GetDataTable: it runs the SQL it receives on the MariaDB database that
' stubs/start-stand-ins.sh loads from usage-data.sql, and returns the result as a DataSet with one
' table. An SQL error comes back as a SOAP fault.
Imports System.Web.Services.Protocols
Imports MySqlConnector

<WebService(Namespace:="http://tempuri.org/")>
Public Class UsageDataService
    Inherits WebService

    <WebMethod(), SoapDocumentMethod(Action:="http://tempuri.org/IService1/GetDataTable")>
    Public Function GetDataTable(SQL As String) As DataSet
        Dim result As New DataSet
        Using connection As New MySqlConnection(Configuration.ConfigurationManager.AppSettings("UsageDatabase"))
            Using adapter As New MySqlDataAdapter(SQL, connection)
                adapter.Fill(result)
            End Using
        End Using
        Return result
    End Function

End Class
