' Opens fixed web pages with Process.Start, which hands each address to the system's default
' handler. It also activates a product key through a web-service proxy, sending the key, an email
' address, the fixed product name, the version and the machine name. The service's reply string is
' returned unchanged.
Imports Training_Manager_3.activationServer

''' <summary>
''' Misc web-related functions
''' </summary>
''' <remarks></remarks>
Public Class Web

    Private Const contact_us As String = "http://www.vendor.example/company/contactus.aspx"
    Private Const tech_support As String = "http://www.vendor.example/support/"
    Private Const activation_url As String = "http://www.vendor.example/support/activate/ActivationService.asmx"
    Private Const Activating_Product As String = "Training Manager 3"

    Public Shared Sub OpenContactUsPage()
        Process.Start(contact_us)
    End Sub

    Public Shared Sub OpenTechSupportPage()
        Process.Start(tech_support)
    End Sub

    Public Shared Function ActivateProduct(ByVal productKey As String, _
                                           ByVal emailAddress As String, _
                                           ByVal machineName As String) As String
        Dim Activator As New ActivationService
        ' The proxy's endpoint is set explicitly before the call.
        Activator.Url = activation_url
        Dim ReturnString As String = String.Empty
        Try
            ' The machine name is lower-cased, so a Nothing machineName fails here and is wrapped
            ' like any other error.
            ReturnString = Activator.Activate(productKey, emailAddress, Activating_Product, MyGlobals.Version, machineName.ToLower)
        Catch ex As Exception
            ' Any failure is rethrown with a generic message, and the cause is kept as the inner
            ' exception.
            Throw New Exception("Unable to activate product", ex)
        End Try
        Return ReturnString
    End Function
End Class
