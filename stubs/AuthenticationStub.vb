' Stand-in for the help desk's Authentication WCF service, which can't be had here. It hosts the
' same contract over HTTP and answers each GetLoginPloicy with the DataSet read from a policy XML
' file (with its schema), read anew on each call.
' Usage: mono AuthenticationStub.exe POLICY.xml [ADDRESS]

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class AuthenticationStub
    Implements IAuthentication

    Private ReadOnly _policyFile As String

    Public Sub New(policyFile As String)
        _policyFile = policyFile
    End Sub

    Public Function GetLoginPloicy() As DataSet Implements IAuthentication.GetLoginPloicy
        Dim policy As New DataSet
        policy.ReadXml(_policyFile, XmlReadMode.ReadSchema)
        Return policy
    End Function

    Public Shared Sub Main(args As String())
        Dim address As String = If(args.Length > 1, args(1), "http://localhost:8731/Authentication")
        Dim host As New ServiceHost(New AuthenticationStub(args(0)))
        host.AddServiceEndpoint(GetType(IAuthentication), New BasicHttpBinding(), address)
        host.Open()
        Console.WriteLine("Authentication stand-in at " & address & ", policy from " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
