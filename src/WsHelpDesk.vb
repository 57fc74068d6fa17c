Imports System.ServiceModel

' The clients of the help desk web service, as a service reference makes them: their endpoints are in Web.config.
Namespace MelleLio.WsHelpDesk.Proxy
    ''' <summary>
    ''' IClient's two calls both take the org element id first, while IAppGlobal's call takes the
    ''' account id first, so arguments swapped by position still compile and look up the wrong
    ''' record.
    ''' </summary>
    <ServiceContract()>
    Public Interface IClient
        <OperationContract()>
        Function GetAccountDetails(ByVal orgElementId As Integer, ByVal accountId As Integer) As DataSet

        <OperationContract()>
        Function GetAccountList(ByVal orgElementId As Integer, ByVal clientId As Integer) As DataSet
    End Interface

    <ServiceContract()>
    Public Interface IAppGlobal
        <OperationContract()>
        Function GetAccountBasicDetails(ByVal accountId As Integer, ByVal orgElementId As Integer) As DataSet
    End Interface

    ''' <summary>
    ''' ClientClient passes each call straight to the channel that ClientBase builds from the
    ''' endpoint in Web.config. start.aspx calls Close after a successful call and Abort when the
    ''' call throws.
    ''' </summary>
    Public Class ClientClient
        Inherits ClientBase(Of IClient)
        Implements IClient

        Public Function GetAccountDetails(ByVal orgElementId As Integer, ByVal accountId As Integer) As DataSet Implements IClient.GetAccountDetails
            Return Channel.GetAccountDetails(orgElementId, accountId)
        End Function

        Public Function GetAccountList(ByVal orgElementId As Integer, ByVal clientId As Integer) As DataSet Implements IClient.GetAccountList
            Return Channel.GetAccountList(orgElementId, clientId)
        End Function
    End Class

    Public Class AppGlobalClient
        Inherits ClientBase(Of IAppGlobal)
        Implements IAppGlobal

        Public Function GetAccountBasicDetails(ByVal accountId As Integer, ByVal orgElementId As Integer) As DataSet Implements IAppGlobal.GetAccountBasicDetails
            Return Channel.GetAccountBasicDetails(accountId, orgElementId)
        End Function
    End Class
End Namespace
