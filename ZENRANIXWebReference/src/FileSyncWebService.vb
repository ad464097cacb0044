Option Strict Off
Option Explicit On

Imports System.Configuration
Imports System.Threading

''' <summary>
''' Client of the file-sync web service (SOAP 1.1), in the shape of a generated web reference.
''' The address is read from the setting FileSyncWebServiceUrl in the program's config file;
''' without it, the service is looked for on this machine.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="FileSyncWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
Partial Public Class FileSyncWebService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Used by the constructor when the FileSyncWebServiceUrl setting is missing or empty; it
    ''' points at a service on this machine.
    ''' </summary>
    Public Const DefaultUrl As String = "http://127.0.0.1:8731/FileSyncWebService.asmx"

    ''' <summary>
    ''' Created on the first asynchronous call and then reused, so each instance holds a single
    ''' completion delegate however many calls it starts.
    ''' </summary>
    Private GetScalarQueryVersionByAPNameOperationCompleted As SendOrPostCallback

    Public Sub New()
        MyBase.New
        ' A setting present but empty counts the same as a missing one: both give DefaultUrl.
        Dim setting As String = ConfigurationManager.AppSettings("FileSyncWebServiceUrl")
        ' Callers can still replace Url after construction, as the tests do with an object
        ' initializer.
        Me.Url = If(String.IsNullOrEmpty(setting), DefaultUrl, setting)
    End Sub

    ''' <summary>
    ''' Raised once for each GetScalarQueryVersionByAPNameAsync call, after the response, failure or
    ''' cancellation.
    ''' </summary>
    Public Event GetScalarQueryVersionByAPNameCompleted As GetScalarQueryVersionByAPNameCompletedEventHandler

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetScalarQueryVersionByAPName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetScalarQueryVersionByAPName(ByVal APName As String) As String
        ' Invoke sends APName as a wrapped literal SOAP request and returns the response values in
        ' an array whose first element is the method's return value.
        Dim results() As Object = Me.Invoke("GetScalarQueryVersionByAPName", New Object() {APName})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetScalarQueryVersionByAPNameAsync(ByVal APName As String)
        ' Passes Nothing as the user state, so handlers see Nothing in UserState.
        Me.GetScalarQueryVersionByAPNameAsync(APName, Nothing)
    End Sub

    Public Overloads Sub GetScalarQueryVersionByAPNameAsync(ByVal APName As String, ByVal userState As Object)
        If (Me.GetScalarQueryVersionByAPNameOperationCompleted Is Nothing) Then
            Me.GetScalarQueryVersionByAPNameOperationCompleted = AddressOf Me.OnGetScalarQueryVersionByAPNameOperationCompleted
        End If
        ' InvokeAsync returns at once; the cached delegate runs later and turns the outcome into
        ' the Completed event.
        Me.InvokeAsync("GetScalarQueryVersionByAPName", New Object() {APName}, Me.GetScalarQueryVersionByAPNameOperationCompleted, userState)
    End Sub

    Private Sub OnGetScalarQueryVersionByAPNameOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
        ' Results, Error, Cancelled and UserState pass through unchanged; when Error is set,
        ' reading Result on these arguments throws, as the tests check.
        RaiseEvent GetScalarQueryVersionByAPNameCompleted(Me, New GetScalarQueryVersionByAPNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub

End Class
