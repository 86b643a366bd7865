Namespace activationServer

    ''' <summary>
    ''' Client of the licence web service (ActivationService.asmx), as a web reference generates it.
    ''' Activate returns the service's answer; frmActivate decides what counts as acceptance.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="ActivationServiceSoap", [Namespace]:=ActivationService.ServiceNamespace)> _
    Partial Public Class ActivationService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Friend Const ServiceNamespace As String = "http://www.vendor.example/support/activate/"

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(ServiceNamespace & "Activate", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Activate(ByVal productKey As String, ByVal email As String, ByVal product As String, ByVal version As String, ByVal machineName As String) As String
            Dim results() As Object = Me.Invoke("Activate", New Object() {productKey, email, product, version, machineName})
            Return CType(results(0), String)
        End Function

    End Class

End Namespace
