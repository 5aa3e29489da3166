Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsSlipGaji02

    ''' <summary>
    ''' Client of the wsSlipGaji02 web service: the payslip lines of a month, for the view, the PDFs
    ''' and the mails. Url is set from the screen's ServiceUrl; every call is synchronous. Each
    ''' result comes back as the first table of dataset, with True; False when the service could
    ''' not make it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsSlipGaji02Soap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class wsSlipGaji02
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The thread classes assign Url from their url argument right after New. This local
        ''' address is used only when nothing overwrites it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Url = "http://localhost:61987/webservice/wsSlipGaji02.asmx"
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportSlipGajiJt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportSlipGajiJt(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
            ' Invoke sends the array items, in this order, as the operation's request parameters
            ' and blocks until the reply arrives. results(0) is the Boolean return and results(1)
            ' the ByRef dataset. A SOAP fault or network error comes out here as an exception,
            ' which the thread classes catch and report as a Nothing result.
            Dim results() As Object = Me.Invoke("RetrieveReportSlipGajiJt", New Object() {dataset, criteria, month, year, channel_id})
            ' dataset is reassigned to the object read from the reply. A reference the caller kept
            ' to the DataSet it passed in therefore does not see the result; only the ByRef
            ' variable does.
            dataset = CType(results(1), System.Data.DataSet)
            ' dataset has already been reassigned before the Boolean is read. So the caller's
            ' variable changes even when the call returns False.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportSlipGajiPdf", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportSlipGajiPdf(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
            ' This follows the same steps as RetrieveReportSlipGajiJt; only the operation name
            ' differs. clsThreadSlipGajipdf reaches it through its Retrieve override.
            Dim results() As Object = Me.Invoke("RetrieveReportSlipGajiPdf", New Object() {dataset, criteria, month, year, channel_id})
            dataset = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportSlipGajiEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportSlipGajiEmail(ByRef dataset As System.Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal nik As String, ByVal channel_id As String) As Boolean
            ' nik sits between year and channel_id, and the array must follow the service's
            ' parameter order for this operation exactly. A swapped pair would still send two
            ' strings, just to the wrong parameters.
            Dim results() As Object = Me.Invoke("RetrieveReportSlipGajiEmail", New Object() {dataset, criteria, month, year, nik, channel_id})
            dataset = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function
    End Class
End Namespace
