Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsHRMS

    ''' <summary>
    ''' Client of the wsHRMS02 web service. Url is set by each screen from its ServiceUrl before the
    ''' first call; every call is synchronous.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsHRMS02Soap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class wsHRMS02
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The constructor only sets the default endpoint. A screen builds one client and assigns
        ''' Url before its first call, and every method below then blocks the calling thread until
        ''' the reply arrives or fails.
        ''' </summary>
        Public Sub New()
            ' The base SoapHttpClientProtocol leaves Timeout at 100 seconds, so a slow call waits
            ' up to that long before throwing a WebException.
            MyBase.New()
            ' A local development endpoint; a client whose Url is never reassigned sends every
            ' call to this port on the same machine.
            Me.Url = "http://localhost:61987/webservice/wsHRMS02.asmx"
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DataFill", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DataFill(ByRef dataset As System.Data.DataSet, ByVal procedure As String, ByVal criteria As String, ByVal channel_id As String) As Boolean
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method's own name. The arguments are serialized by position against that
            ' metadata, so the array must follow the signature's order. A server fault comes back
            ' as a SoapException and a network failure as a WebException; in both cases dataset is
            ' left untouched.
            Dim results() As Object = Me.Invoke("DataFill", New Object() {dataset, procedure, criteria, channel_id})
            ' Invoke's array holds the return value first and then each ByRef parameter in
            ' declaration order, so results(1) is the data set; the caller's variable now points
            ' at the deserialized set, not at the object it passed in.
            dataset = CType(results(1), System.Data.DataSet)
            ' Under Option Strict Off a Nothing in slot 0 converts to False, which the caller
            ' cannot tell apart from a False answer.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DataFillPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DataFillPage(ByRef dataset As System.Data.DataSet, ByVal procedure As String, ByVal criteria As String, ByVal page As Integer, ByVal rows As Integer, ByVal channel_id As String) As Boolean
            ' page and rows go out as given, with no range check on this side; for example, page 2
            ' with rows 50 reaches the service as exactly those two integers, and how it pages is
            ' up to the service.
            Dim results() As Object = Me.Invoke("DataFillPage", New Object() {dataset, procedure, criteria, page, rows, channel_id})
            ' The returned set replaces the caller's DataSet on every page, so a caller collecting
            ' several pages must copy rows out before fetching the next.
            dataset = CType(results(1), System.Data.DataSet)
            ' On a False reply the caller's dataset has already been replaced from slot 1, so the
            ' Boolean must be checked before the rows are used.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstcompany_OpenRowHeader", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstcompany_OpenRowHeader(ByRef ds As System.Data.DataSet, ByVal company_id As String) As Boolean
            ' Because ds is ByRef it is sent in the request as well as returned, so a large
            ' DataSet passed in travels to the server and back; an empty one keeps the request
            ' small.
            Dim results() As Object = Me.Invoke("uiMstcompany_OpenRowHeader", New Object() {ds, company_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstcompany_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstcompany_Save(ByRef ds As System.Data.DataSet, ByRef company_id As String, ByVal username As String) As Boolean
            ' With wrapped literal SOAP each parameter name becomes an XML element name, so
            ' renaming company_id or username here changes the message the service receives.
            Dim results() As Object = Me.Invoke("uiMstcompany_Save", New Object() {ds, company_id, username})
            ds = CType(results(1), System.Data.DataSet)
            ' company_id is both in and out: slot 2 overwrites the caller's variable with whatever
            ' id the reply carries, even when it is unchanged, so the caller must pass a variable
            ' it can afford to have rewritten.
            company_id = CType(results(2), String)
            ' The Boolean is read last, after both ByRef values are written, so the caller's ds
            ' and company_id hold the reply's values whatever the answer.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstcompany_DeleteRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstcompany_DeleteRow(ByVal company_id As String) As Boolean
            ' There are no ByRef parameters, so the reply array holds only the return value.
            Dim results() As Object = Me.Invoke("uiMstcompany_DeleteRow", New Object() {company_id})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstoffice_OpenRowHeader", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstoffice_OpenRowHeader(ByRef ds As System.Data.DataSet, ByVal office_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstoffice_OpenRowHeader", New Object() {ds, office_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstoffice_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstoffice_Save(ByRef ds As System.Data.DataSet, ByRef office_id As String, ByVal username As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstoffice_Save", New Object() {ds, office_id, username})
            ds = CType(results(1), System.Data.DataSet)
            ' As in the company save, office_id comes back from slot 2 and overwrites the caller's
            ' variable.
            office_id = CType(results(2), String)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstoffice_DeleteRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstoffice_DeleteRow(ByVal office_id As String) As Boolean
            ' As with the company delete, only office_id is sent; no username travels with this
            ' delete, unlike uiMstEmployee_DeleteRow.
            Dim results() As Object = Me.Invoke("uiMstoffice_DeleteRow", New Object() {office_id})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstgroupcompany_OpenRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstgroupcompany_OpenRow(ByRef ds As System.Data.DataSet, ByVal office_id As String) As Boolean
            ' The key travels as the office_id element, and the service binds it by that name.
            Dim results() As Object = Me.Invoke("uiMstgroupcompany_OpenRow", New Object() {ds, office_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstGroupcompany_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstGroupcompany_Save(ByRef ds As System.Data.DataSet, ByVal group_id As String, ByVal username As String) As Boolean
            ' group_id is ByVal here, unlike company_id in uiMstcompany_Save, so the reply array
            ' holds just the Boolean and the data set, and no id comes back.
            Dim results() As Object = Me.Invoke("uiMstGroupcompany_Save", New Object() {ds, group_id, username})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstDivisiondetil_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstDivisiondetil_Save(ByRef ds As System.Data.DataSet, ByVal office_id As String, ByVal group_id As String, ByVal groupcompany_id As String, ByVal modifyby As String) As Boolean
            ' Four String arguments follow ds in this order; swapping two of them at a call site
            ' still compiles but sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("uiMstDivisiondetil_Save", New Object() {ds, office_id, group_id, groupcompany_id, modifyby})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowHeader", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowHeader(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            ' The uiMstEmployee_OpenRow calls share this shape, each taking only employee_id and
            ' replacing ds; a caller running several in a row keeps each returned set, or copies
            ' its tables out, before the next call.
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowHeader", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowDetil", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowDetil(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            ' Same shape as uiMstEmployee_OpenRowHeader; the two differ only in the SOAP action
            ' and so in what the service runs.
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowDetil", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowTrainingExp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowTrainingExp(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            ' The action URI in the attribute above is sent as the SOAPAction header, so it must
            ' match the one the service declares.
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowTrainingExp", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowFamily", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowFamily(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowFamily", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowWorkExp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowWorkExp(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowWorkExp", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowRelation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowRelation(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowRelation", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowContract", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowContract(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowContract", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowMutation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowMutation(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowMutation", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_OpenRowrekening", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_OpenRowrekening(ByRef ds As System.Data.DataSet, ByVal employee_id As String) As Boolean
            ' The method name, the Invoke string and the action URI all spell it OpenRowrekening;
            ' they must stay identical to each other and to the service.
            Dim results() As Object = Me.Invoke("uiMstEmployee_OpenRowrekening", New Object() {ds, employee_id})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_Save(ByRef ds As System.Data.DataSet, ByVal employee_id As String, ByVal username As String) As Boolean
            ' employee_id is ByVal, so unlike the company and office saves no id comes back; only
            ' ds is replaced.
            Dim results() As Object = Me.Invoke("uiMstEmployee_Save", New Object() {ds, employee_id, username})
            ds = CType(results(1), System.Data.DataSet)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstEmployee_DeleteRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function uiMstEmployee_DeleteRow(ByVal employee_id As String, ByVal username As String) As Boolean
            ' username goes with the delete, and nothing but the Boolean comes back.
            Dim results() As Object = Me.Invoke("uiMstEmployee_DeleteRow", New Object() {employee_id, username})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UploadFile(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal data() As Byte, ByVal fileName As String, ByVal employee_id As String) As String
            ' data is sent as base64 text inside the SOAP body, so it grows by a third; for
            ' example, a 3,000-byte file travels as 4,000 characters. The whole file sits in
            ' memory as the array and again in the request.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {data, fileName, employee_id})
            ' The reply string is returned as the service sent it, and a Nothing from the service
            ' stays Nothing.
            Return CType(results(0), String)
        End Function
    End Class
End Namespace
