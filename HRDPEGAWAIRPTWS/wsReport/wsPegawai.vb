Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsReport

    ''' <summary>
    ''' Client of the wsPegawai web service: the employee report. Url is set from the screen's
    ''' ServiceUrl; every call is synchronous. The report comes back as the first table of dataset,
    ''' with True; False when the service could not make it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsPegawaiSoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class wsPegawai
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            Me.Url = "http://localhost:61987/webservice/wsPegawai.asmx"
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RetrieveReportPegawaiComplete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RetrieveReportPegawaiComplete(ByRef dataset As System.Data.DataSet, ByVal month As String, ByVal year As String, ByVal criteria As String) As Boolean
            Dim results() As Object = Me.Invoke("RetrieveReportPegawaiComplete", New Object() {dataset, month, year, criteria})
            dataset = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function
    End Class
End Namespace
