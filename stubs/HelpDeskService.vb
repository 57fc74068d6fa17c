' A stand-in for the bank's help desk web service, which can't be had here: a ServiceHost that answers the
' page's calls from the clients, accounts, joint holders and nominees in helpdesk.xml, by the ids it is given.
' Unknown ids get empty tables.
Imports System.ServiceModel
Imports MelleLio.WsHelpDesk.Proxy

Public Class HelpDeskService
    Implements IClient, IAppGlobal

    Private ReadOnly Data As DataSet = LoadData()

    Public Shared Sub Main()
        Dim host As New ServiceHost(GetType(HelpDeskService))
        host.Open()
        Console.WriteLine("Help desk stand-in listening at " & host.BaseAddresses(0).ToString)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Reads the data file, and gives each account its client's columns.
    Private Shared Function LoadData() As DataSet
        Dim ds As New DataSet
        ds.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "helpdesk.xml"))
        ds.Relations.Add(ds.Tables("Client").Columns("ClientId"), ds.Tables("Account").Columns("ClientId"))
        For Each column As DataColumn In ds.Tables("Client").Columns
            If column.ColumnName <> "ClientId" Then ds.Tables("Account").Columns.Add(column.ColumnName, GetType(String), "Parent." & column.ColumnName)
        Next
        Return ds
    End Function

    ' The rows of a table of the data that fit the filter, as a table of plain values.
    Private Function Rows(ByVal name As String, ByVal filter As String) As DataTable
        Dim result As New DataTable(name)
        For Each column As DataColumn In Data.Tables(name).Columns
            result.Columns.Add(column.ColumnName)
        Next
        For Each row As DataRow In Data.Tables(name).Select(filter)
            result.Rows.Add(row.ItemArray)
        Next
        Return result
    End Function

    ' The filter that finds an account: by its id, within the org element.
    Private Shared Function AccountFilter(ByVal accountId As Integer, ByVal orgElementId As Integer) As String
        Return String.Format("AccountId = '{0}' AND OrgElementId = '{1}'", accountId, orgElementId)
    End Function

    Public Function GetAccountList(ByVal orgElementId As Integer, ByVal clientId As Integer) As DataSet Implements IClient.GetAccountList
        Dim ds As New DataSet
        ds.Tables.Add(Rows("Account", String.Format("ClientId = '{0}' AND OrgElementId = '{1}'", clientId, orgElementId)))
        Return ds
    End Function

    ' Table 0: the account with its client; table 1: its joint holders; table 2: its nominees.
    Public Function GetAccountDetails(ByVal orgElementId As Integer, ByVal accountId As Integer) As DataSet Implements IClient.GetAccountDetails
        Dim ds As New DataSet
        ds.Tables.Add(Rows("Account", AccountFilter(accountId, orgElementId)))
        Dim ofAccount As String = If(ds.Tables(0).Rows.Count = 0, "false", String.Format("AccountId = '{0}'", accountId))
        ds.Tables.Add(Rows("Joint", ofAccount))
        ds.Tables.Add(Rows("Nominee", ofAccount))
        Return ds
    End Function

    ' One table: row 0 holds the account's head id, row 1 its type code.
    Public Function GetAccountBasicDetails(ByVal accountId As Integer, ByVal orgElementId As Integer) As DataSet Implements IAppGlobal.GetAccountBasicDetails
        Dim basic As New DataTable("AccountBasicDetails")
        basic.Columns.Add("Value")
        For Each row As DataRow In Data.Tables("Account").Select(AccountFilter(accountId, orgElementId))
            basic.Rows.Add(row("HeadId"))
            basic.Rows.Add(row("AccountTypeCode"))
        Next
        Dim ds As New DataSet
        ds.Tables.Add(basic)
        Return ds
    End Function
End Class
