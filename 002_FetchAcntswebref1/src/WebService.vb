'''<summary>
''' Client of the back-end web service: document/literal SOAP in the http://tempuri.org/
''' namespace, at the address that My.Settings.FetchAcnts_webref1_WebService holds.
'''</summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
Partial Public Class WebService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Private GetAccountsDataOperationCompleted As System.Threading.SendOrPostCallback
    
    Public Sub New()
        MyBase.New
        Me.Url = My.Settings.FetchAcnts_webref1_WebService
    End Sub
    
    '''<remarks/>
    Public Event GetAccountsDataCompleted As GetAccountsDataCompletedEventHandler
    
    ''' <summary>
    ''' Returns the accounts that the service holds for the code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAccountsData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAccountsData(ByVal code As String, ByVal keyword As String) As String
        Dim results() As Object = Me.Invoke("GetAccountsData", New Object() {code, keyword})
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAccountsDataAsync(ByVal code As String, ByVal keyword As String)
        Me.GetAccountsDataAsync(code, keyword, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the call and returns at once. GetAccountsDataCompleted is raised when it ends,
    ''' with userState passed through.
    ''' </summary>
    Public Overloads Sub GetAccountsDataAsync(ByVal code As String, ByVal keyword As String, ByVal userState As Object)
        If (Me.GetAccountsDataOperationCompleted Is Nothing) Then
            Me.GetAccountsDataOperationCompleted = AddressOf Me.OnGetAccountsDataOperationCompleted
        End If
        Me.InvokeAsync("GetAccountsData", New Object() {code, keyword}, Me.GetAccountsDataOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAccountsDataOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetAccountsDataCompleted(Me, New GetAccountsDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    ''' <summary>
    ''' Cancels the asynchronous call started with this userState; its completion is then
    ''' raised as cancelled.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
