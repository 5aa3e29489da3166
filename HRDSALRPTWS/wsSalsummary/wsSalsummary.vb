Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsSalsummary

    ''' <summary>
    ''' Client of the wsSalsummary web service: the payroll summary, incentive and overtime reports.
    ''' Url is set from the screen's ServiceUrl; every call is synchronous. Each report comes back
    ''' as the first table of dataset, with True; False when the service could not make it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsSalsummarySoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class wsSalsummary
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The address set here is only a default: clsThreadRekap.RetrieveReport assigns Url right
        ''' after creating the client, before any call is made.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Url = "http://localhost:61987/webservice/wsSalsummary.asmx"
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportRekap", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportRekap(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
            ' Invoke blocks until the response arrives, which is why clsThreadRekap makes the call
            ' on its own thread; a SOAP fault or network error throws here, and RetrieveReport
            ' turns it into Nothing.
            Dim results() As Object = Me.Invoke("RetrieveReportRekap", New Object() {dataset, criteria, month, year, channel_id})
            ' Slot 1 is the DataSet the service sent back for the ByRef argument. It replaces the
            ' caller's reference before the flag is read, so through Retrieve's ByRef chain
            ' mDataset in clsThreadRekap points at the returned set even when the flag is False.
            dataset = CType(results(1), System.Data.DataSet)
            ' Slot 0 is the service's return value; RetrieveReport passes the DataSet on only when
            ' it is True.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportInsentif", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportInsentif(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
            ' The arguments go out in parameter order with dataset first, as in
            ' RetrieveReportRekap.
            Dim results() As Object = Me.Invoke("RetrieveReportInsentif", New Object() {dataset, criteria, month, year, channel_id})
            ' The returned DataSet replaces the caller's one, as in RetrieveReportRekap.
            dataset = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportLemburAll", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportLemburAll(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
            ' This is the same call shape as the other two reports; only the operation name
            ' differs.
            Dim results() As Object = Me.Invoke("RetrieveReportLemburAll", New Object() {dataset, criteria, month, year, channel_id})
            dataset = CType(results(1), System.Data.DataSet)
            ' A False here makes clsRekapLemburAll hand Nothing to the screen.
            Return CType(results(0), Boolean)
        End Function
    End Class
End Namespace
