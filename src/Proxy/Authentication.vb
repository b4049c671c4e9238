Namespace MelleLio.WsHelpDesk.Proxy

    ''' <summary>
    ''' Service contract of the help desk's Authentication WCF service, with the one operation that
    ''' the password policy control calls.
    ''' </summary>
    <ServiceContract()>
    Public Interface IAuthentication
        <OperationContract()>
        Function GetLoginPloicy() As DataSet
    End Interface

    ''' <summary>
    ''' WCF client of the Authentication service. Its endpoint comes from the host's config
    ''' (system.serviceModel/client).
    ''' </summary>
    Public Class AuthenticationClient
        Inherits ClientBase(Of IAuthentication)
        Implements IAuthentication

        Public Function GetLoginPloicy() As DataSet Implements IAuthentication.GetLoginPloicy
            Return Channel.GetLoginPloicy()
        End Function
    End Class

End Namespace
