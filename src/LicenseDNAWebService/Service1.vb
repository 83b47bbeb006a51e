' Turns the operations of a remote SOAP service into ordinary method calls. Each operation has
' three methods: a blocking method that carries the SOAP metadata, and a Begin/End pair that runs
' the same exchange asynchronously. The blocking and Begin methods put their arguments into an
' object array in signature order and pass it to the inherited Invoke or BeginInvoke of
' SoapHttpClientProtocol. That base class writes a document/literal wrapped XML request, posts it
' to the instance's Url and reads the reply. The blocking and End methods cast the first element
' of the reply array to the declared return type. The only state is what the base class holds,
' chiefly the Url set in the constructor.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LicenseDNAWebService

    ''' <summary>
    ''' These class attributes name the SOAP binding, make the debugger step over the proxy methods
    ''' and open the class in code view rather than a designer. XmlInclude of Object() lets the XML
    ''' serializer recognise object arrays where a value is typed as Object, which the
    ''' Object()-returning operations below depend on when replies are read.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/DBService/Service1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))> _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The constructor only sets the endpoint. Callers may assign Url again afterwards to reach
        ''' another host, and the new value applies to every later call on that instance, blocking
        ''' or asynchronous.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Url is the only endpoint setting made here. Timeout, credentials and proxy keep the
            ' base class defaults, so a call waits up to the default timeout before failing with a
            ' transport exception.
            Me.Url = "http://www.licensedna.com/LicenseDNAWebservice/Service1.asmx"
        End Sub

        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction HTTP header, which the server
        ''' uses to pick the operation. Wrapped style puts all parameters inside one element named
        ''' after the method, and each child element takes its parameter's name. Renaming a
        ''' parameter therefore changes the XML sent on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/SendRunTimeErrorsToServer", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendRunTimeErrorsToServer(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String) As String
            ' The protocol maps the 19 array entries by position onto the parameters of the method
            ' named in the string, so the array order must match the signature exactly. If two
            ' strings are swapped, they are still sent, but under each other's element names. The
            ' name string must equal this attributed method's name, because the base class looks
            ' up the serialization metadata by that name.
            Dim results() As Object = Me.Invoke("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription})
            ' Invoke returns the return value followed by any out parameters; with none here, the
            ' array holds one element. A server fault is raised from Invoke as a SoapException
            ' before this line runs, and an empty or missing result element arrives as Nothing.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Takes the same 19 values as the blocking method plus a callback and a state object. It
        ''' has no SOAP attribute of its own: the base class pairs Begin/End methods with the
        ''' attributed synchronous method that has the same operation name.
        ''' </summary>
        Public Function BeginSendRunTimeErrorsToServer(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke returns at once with an IAsyncResult. The callback, if given, runs on a
            ' worker thread when the reply arrives, and asyncState is exposed as that result's
            ' AsyncState, so callers can tell overlapping requests apart.
            Return Me.BeginInvoke("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginSendRunTimeErrorsToServer on this same
        ''' instance; a result from another Begin method does not match this operation's reply.
        ''' </summary>
        Public Function EndSendRunTimeErrorsToServer(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke blocks until the exchange finishes if it has not already. Any fault or
            ' transport error that happened in the background is rethrown here, not in the
            ' callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' GetReceiptNumber sends the email text and the two integer IDs as separate child elements
        ''' in this order. Integer values are written as XML integers, not as text of the caller's
        ''' choosing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetReceiptNumber", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetReceiptNumber(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer) As String
            ' CompanyID and ProductID are boxed into the object array as Integer values, and the
            ' serializer writes them with invariant formatting whatever the thread's culture.
            Dim results() As Object = Me.Invoke("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID})
            ' The String cast leaves Nothing as Nothing, so callers should test for Nothing before
            ' using the receipt text.
            Return CType(results(0), String)
        End Function

        Public Function BeginGetReceiptNumber(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three values as the blocking call; the array is built at call time, so changing
            ' the caller's variables after BeginGetReceiptNumber returns does not change the
            ' request.
            Return Me.BeginInvoke("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID}, callback, asyncState)
        End Function

        Public Function EndGetReceiptNumber(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Looks up a company by name and returns an integer; the name string is sent exactly as
        ''' given, with no trimming or case change on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetCompanyID", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCompanyID(ByVal CompanyName As String) As Integer
            ' A single-element array: for example GetCompanyID("X") sends one CompanyName child
            ' element holding X.
            Dim results() As Object = Me.Invoke("GetCompanyID", New Object() {CompanyName})
            ' CType of Nothing to Integer yields 0 in Visual Basic, so a missing result would read
            ' as 0 rather than raising an error. Callers cannot tell an absent value from a real
            ' 0.
            Return CType(results(0), Integer)
        End Function

        Public Function BeginGetCompanyID(ByVal CompanyName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCompanyID", New Object() {CompanyName}, callback, asyncState)
        End Function

        Public Function EndGetCompanyID(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the blocking form: the boxed Integer is unboxed, and a Nothing
            ' result becomes 0.
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' TestHTML takes no arguments; the request still carries an empty wrapper element named
        ''' after the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/TestHTML", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function TestHTML() As String
            ' New Object(-1) {} is an array with upper bound -1, that is, zero elements. Invoke
            ' needs a non-null array even when the operation has no parameters.
            Dim results() As Object = Me.Invoke("TestHTML", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Function BeginTestHTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes the same zero-length array so that the argument count matches the
            ' parameterless TestHTML signature the base class looks up.
            Return Me.BeginInvoke("TestHTML", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndTestHTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The parameter is named Productname with a lowercase n, and that exact spelling becomes
        ''' the XML element name. Renaming it to match other methods would change the request the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetProductID", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetProductID(ByVal Productname As String) As Integer
            Dim results() As Object = Me.Invoke("GetProductID", New Object() {Productname})
            ' As with GetCompanyID, a Nothing result becomes 0 through the Integer conversion.
            Return CType(results(0), Integer)
        End Function

        Public Function BeginGetProductID(ByVal Productname As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProductID", New Object() {Productname}, callback, asyncState)
        End Function

        Public Function EndGetProductID(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Returns Object() because the reply's element type is not fixed. Each element keeps
        ''' whatever type the serializer recognised, so callers must check or cast every item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetAllProductsNames", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAllProductsNames() As Object()
            Dim results() As Object = Me.Invoke("GetAllProductsNames", New Object(-1) {})
            ' The cast needs the reply value to be an object array; the XmlInclude on the class
            ' lets the serializer produce one. A Nothing reply passes through the cast as Nothing,
            ' so callers should check before taking a Length.
            Return CType(results(0), Object())
        End Function

        Public Function BeginGetAllProductsNames(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllProductsNames", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetAllProductsNames(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking form; an empty list arrives as a zero-length array, and an
            ' absent one as Nothing.
            Return CType(results(0), Object())
        End Function

        ''' <summary>
        ''' Takes the product ID as Integer but the version as free text, so version strings go over
        ''' unparsed and unvalidated.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetDownloadParameters", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDownloadParameters(ByVal ProductID As Integer, ByVal VersionNumber As String) As Object()
            ' Array order is ProductID then VersionNumber, matching the signature; for example (7,
            ' "2.0") sends two child elements with those values in that order.
            Dim results() As Object = Me.Invoke("GetDownloadParameters", New Object() {ProductID, VersionNumber})
            ' As with the other Object() results, the elements' runtime types depend on what the
            ' serializer recognised in the reply.
            Return CType(results(0), Object())
        End Function

        Public Function BeginGetDownloadParameters(ByVal ProductID As Integer, ByVal VersionNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDownloadParameters", New Object() {ProductID, VersionNumber}, callback, asyncState)
        End Function

        Public Function EndGetDownloadParameters(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object())
        End Function

        ''' <summary>
        ''' Every argument except ProductID is text, including DownSpeed and Versionnumber, so
        ''' numeric-looking values are sent in whatever format the caller produced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ReportDownloadTime", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReportDownloadTime(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String) As String
            ' Four values in signature order. ProductName and Versionnumber keep their own
            ' capitalisation as element names.
            Dim results() As Object = Me.Invoke("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber})
            Return CType(results(0), String)
        End Function

        Public Function BeginReportDownloadTime(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber}, callback, asyncState)
        End Function

        Public Function EndReportDownloadTime(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' TimeAtDownloadStarts is a Date and is serialized as an XML dateTime, while
        ''' TimeAtDownloadEnds is a String and goes over exactly as the caller formatted it. The two
        ''' times therefore reach the server in different forms.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ReportDownloadEvent", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReportDownloadEvent(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String) As String
            ' Fifteen values. Most are strings next to each other, so a swap in this array would
            ' go unnoticed by the compiler and the values would be sent under each other's element
            ' names.
            Dim results() As Object = Me.Invoke("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Carries the same fifteen values as ReportDownloadEvent, followed by the callback and
        ''' state used by the asynchronous machinery.
        ''' </summary>
        Public Function BeginReportDownloadEvent(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country}, callback, asyncState)
        End Function

        Public Function EndReportDownloadEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A fault from the background request is rethrown here, so callers that report
            ' downloads asynchronously must catch exceptions around the End call.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' TimeAtInstall is a Date, sent as an XML dateTime; ErrorAtInstall and InstallSucessStatus
        ''' are plain text. The parameter spelling InstallSucessStatus is also the element name on
        ''' the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ReportInstallEvent", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReportInstallEvent(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String) As String
            ' Seven values in signature order: ProductID, Productname, MachineCode, IPAddress,
            ' TimeAtInstall, ErrorAtInstall, InstallSucessStatus.
            Dim results() As Object = Me.Invoke("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus})
            Return CType(results(0), String)
        End Function

        Public Function BeginReportInstallEvent(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus}, callback, asyncState)
        End Function

        Public Function EndReportInstallEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The uninstall time is a Date and the reason is free text. The parameter order here puts
        ''' ProductID first and the time last, unlike ReportInstallEvent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ReportUnInstallEvent", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReportUnInstallEvent(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date) As String
            ' Four values in the order ProductID, MachineCode, ReasonForUnInstall,
            ' TimeAtUninstall, matching the signature the server binding expects.
            Dim results() As Object = Me.Invoke("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall})
            Return CType(results(0), String)
        End Function

        Public Function BeginReportUnInstallEvent(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall}, callback, asyncState)
        End Function

        Public Function EndReportUnInstallEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Prices come back as Object(), not as a numeric type, so callers convert each element
        ''' themselves after checking its runtime type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetProductPrice", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetProductPrice(ByVal ProductName As String) As Object()
            Dim results() As Object = Me.Invoke("GetProductPrice", New Object() {ProductName})
            ' A Nothing reply passes through the array cast unchanged.
            Return CType(results(0), Object())
        End Function

        Public Function BeginGetProductPrice(ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProductPrice", New Object() {ProductName}, callback, asyncState)
        End Function

        Public Function EndGetProductPrice(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object())
        End Function

        ''' <summary>
        ''' Combines a product name string and an integer distributor ID; both are required
        ''' positions in the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetDiscounts", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDiscounts(ByVal ProductName As String, ByVal DistributorID As Integer) As Object()
            ' Order is ProductName then DistributorID, for example ("Tool", 3) sends those two
            ' elements in that sequence.
            Dim results() As Object = Me.Invoke("GetDiscounts", New Object() {ProductName, DistributorID})
            Return CType(results(0), Object())
        End Function

        Public Function BeginGetDiscounts(ByVal ProductName As String, ByVal DistributorID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDiscounts", New Object() {ProductName, DistributorID}, callback, asyncState)
        End Function

        Public Function EndGetDiscounts(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object())
        End Function

        ''' <summary>
        ''' Returns a DataSet; the serializer rebuilds it from the schema and data sent in the
        ''' reply, so its tables and columns are whatever the server describes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetCustomers", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCustomers(ByVal productid As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomers", New Object() {productid})
            ' The cast needs the deserialized object to be a DataSet or Nothing; any other type
            ' would raise InvalidCastException here.
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetCustomers(ByVal productid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCustomers", New Object() {productid}, callback, asyncState)
        End Function

        Public Function EndGetCustomers(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same DataSet cast for the asynchronous path; the rebuilt DataSet is a new local
            ' object, and changes to it are not sent back to the server.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Takes two strings and two integers; alertId is an Integer, so no text form of the alert
        ''' ID can be passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/SendAlertVisitByUser", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendAlertVisitByUser(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer) As String
            ' Four values in the order productMode, machineCode, productId, alertId.
            Dim results() As Object = Me.Invoke("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId})
            Return CType(results(0), String)
        End Function

        Public Function BeginSendAlertVisitByUser(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId}, callback, asyncState)
        End Function

        Public Function EndSendAlertVisitByUser(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The parameter is named dateTime, so the request element is dateTime. It is serialized as
        ''' an XML dateTime, whose time-zone handling follows the serializer's rules for the Date's
        ''' Kind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetAlert", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAlert(ByVal dateTime As Date) As System.Data.DataSet
            ' A single Date in the array; Date is a value type, so it is boxed here and cannot be
            ' Nothing.
            Dim results() As Object = Me.Invoke("GetAlert", New Object() {dateTime})
            ' The DataSet cast returns Nothing if the reply carried no data set.
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetAlert(ByVal dateTime As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAlert", New Object() {dateTime}, callback, asyncState)
        End Function

        Public Function EndGetAlert(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Sends a product ID and a setup Date and returns a string answer, whose meaning is
        ''' defined by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/CheckUpgrades", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CheckUpgrades(ByVal productId As Integer, ByVal setupDate As Date) As String
            ' Two values: productId as an integer element and setupDate as a dateTime element.
            Dim results() As Object = Me.Invoke("CheckUpgrades", New Object() {productId, setupDate})
            Return CType(results(0), String)
        End Function

        Public Function BeginCheckUpgrades(ByVal productId As Integer, ByVal setupDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckUpgrades", New Object() {productId, setupDate}, callback, asyncState)
        End Function

        Public Function EndCheckUpgrades(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Unlike most operations here, ProductID is a String in this signature, so the caller must
        ''' convert an integer ID to text. It is serialized as text, not as an XML integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/IsUpdateAvailable", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function IsUpdateAvailable(ByVal ProductID As String, ByVal CreationDate As Date) As String
            ' Order is ProductID then CreationDate; CreationDate travels as an XML dateTime.
            Dim results() As Object = Me.Invoke("IsUpdateAvailable", New Object() {ProductID, CreationDate})
            Return CType(results(0), String)
        End Function

        Public Function BeginIsUpdateAvailable(ByVal ProductID As String, ByVal CreationDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsUpdateAvailable", New Object() {ProductID, CreationDate}, callback, asyncState)
        End Function

        Public Function EndIsUpdateAvailable(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Takes only a product name and returns a string; no version or machine data is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/SendURLToDownloadUpdatedVersion", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendURLToDownloadUpdatedVersion(ByVal ProductName As String) As String
            ' A single-element array holding the product name exactly as passed.
            Dim results() As Object = Me.Invoke("SendURLToDownloadUpdatedVersion", New Object() {ProductName})
            Return CType(results(0), String)
        End Function

        Public Function BeginSendURLToDownloadUpdatedVersion(ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendURLToDownloadUpdatedVersion", New Object() {ProductName}, callback, asyncState)
        End Function

        Public Function EndSendURLToDownloadUpdatedVersion(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Sixteen values. Amount and ReceiptNumber are text, while NoOfLicensePurchased, ProductID
        ''' and OrderID are integers, so numeric checks on the first two happen only on the server,
        ''' if anywhere.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/SendCustomerInformation", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer) As String
            ' Array order must follow the signature: the address and contact strings first, then
            ' ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID,
            ' OrderID.
            Dim results() As Object = Me.Invoke("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Same sixteen values as SendCustomerInformation, then callback and state; the request is
        ''' built and queued before this method returns.
        ''' </summary>
        Public Function BeginSendCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID}, callback, asyncState)
        End Function

        Public Function EndSendCustomerInformation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Both IDs are integers and the email is text; the returned string is whatever the server
        ''' produces for that combination.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GenerateProductCode", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GenerateProductCode(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' Three values in the order orderid, productid, email.
            Dim results() As Object = Me.Invoke("GenerateProductCode", New Object() {orderid, productid, email})
            Return CType(results(0), String)
        End Function

        Public Function BeginGenerateProductCode(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateProductCode", New Object() {orderid, productid, email}, callback, asyncState)
        End Function

        Public Function EndGenerateProductCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' A separate operation with its own SOAPAction and wrapper element name, even though it
        ''' has the same parameters as GenerateProductCode. The suffix is part of the operation name
        ''' the server matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GenerateProductCode_SANDBOX", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GenerateProductCode_SANDBOX(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' The name string must include the _SANDBOX suffix exactly, or the base class would
            ' look up the other operation's metadata.
            Dim results() As Object = Me.Invoke("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email})
            Return CType(results(0), String)
        End Function

        Public Function BeginGenerateProductCode_SANDBOX(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email}, callback, asyncState)
        End Function

        Public Function EndGenerateProductCode_SANDBOX(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Differs from SendCustomerInformation: Amount and NoOfLicensePurchased are absent, and
        ''' ProductID is a String instead of an Integer. Code that shares argument-building between
        ''' the two must not reuse the same array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/UpdateCustomerInformation", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer) As String
            ' Fourteen values in signature order, ending with ReceiptNumber, TypeOfLicense,
            ' ProductID as text, and OrderID as an integer.
            Dim results() As Object = Me.Invoke("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID})
            Return CType(results(0), String)
        End Function

        Public Function BeginUpdateCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID}, callback, asyncState)
        End Function

        Public Function EndUpdateCustomerInformation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Takes only an integer product ID and returns one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetSingleTrialKey", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSingleTrialKey(ByVal ProductID As Integer) As String
            ' Single-element array holding ProductID.
            Dim results() As Object = Me.Invoke("GetSingleTrialKey", New Object() {ProductID})
            Return CType(results(0), String)
        End Function

        Public Function BeginGetSingleTrialKey(ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSingleTrialKey", New Object() {ProductID}, callback, asyncState)
        End Function

        Public Function EndGetSingleTrialKey(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Sends the machine code, product ID and a user string together in one request, in that
        ''' order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetSingleTrialKeyAndReportTrialEvent", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSingleTrialKeyAndReportTrialEvent(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String) As String
            ' Three values in the order machineCode, ProductID, User, matching the element names
            ' the server binding expects.
            Dim results() As Object = Me.Invoke("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User})
            Return CType(results(0), String)
        End Function

        Public Function BeginGetSingleTrialKeyAndReportTrialEvent(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User}, callback, asyncState)
        End Function

        Public Function EndGetSingleTrialKeyAndReportTrialEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Returns an object array whose element types are decided by the serializer from the
        ''' reply, so each item needs a type check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetMultipleTrialKeys", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetMultipleTrialKeys(ByVal ProductID As Integer) As Object()
            Dim results() As Object = Me.Invoke("GetMultipleTrialKeys", New Object() {ProductID})
            ' A Nothing reply stays Nothing after the cast; an empty reply gives a zero-length
            ' array.
            Return CType(results(0), Object())
        End Function

        Public Function BeginGetMultipleTrialKeys(ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMultipleTrialKeys", New Object() {ProductID}, callback, asyncState)
        End Function

        Public Function EndGetMultipleTrialKeys(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object())
        End Function

        ''' <summary>
        ''' Sends four identity strings and a product key, all as text, in one request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetLicenseKey", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetLicenseKey(ByVal FirstName As String, ByVal LastName As String, ByVal Email As String, ByVal HardDiskID As String, ByVal ProductKey As String) As String
            ' Five values in the order FirstName, LastName, Email, HardDiskID, ProductKey.
            Dim results() As Object = Me.Invoke("GetLicenseKey", New Object() {FirstName, LastName, Email, HardDiskID, ProductKey})
            Return CType(results(0), String)
        End Function

        Public Function BeginGetLicenseKey(ByVal FirstName As String, ByVal LastName As String, ByVal Email As String, ByVal HardDiskID As String, ByVal ProductKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLicenseKey", New Object() {FirstName, LastName, Email, HardDiskID, ProductKey}, callback, asyncState)
        End Function

        Public Function EndGetLicenseKey(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The same six parameters as ActivateProduct, but a distinct operation name and
        ''' SOAPAction, so the server treats the two as separate operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ActivateProduct_SANDBOX", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ActivateProduct_SANDBOX(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' Order is firstname, lastname, email, machinecode, productid, productcode. productid
            ' is the only integer.
            Dim results() As Object = Me.Invoke("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            Return CType(results(0), String)
        End Function

        Public Function BeginActivateProduct_SANDBOX(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode}, callback, asyncState)
        End Function

        Public Function EndActivateProduct_SANDBOX(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The parameter names are all lowercase here, and those exact spellings are the request
        ''' element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/ActivateProduct", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ActivateProduct(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' Six values; a mismatch between this array's order and the signature would send
            ' values under the wrong element names without any compile-time error.
            Dim results() As Object = Me.Invoke("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            Return CType(results(0), String)
        End Function

        Public Function BeginActivateProduct(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode}, callback, asyncState)
        End Function

        Public Function EndActivateProduct(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The parameter LIcenseKey keeps its unusual capitalisation, and that spelling is the XML
        ''' element name sent to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/AuthorizeKeyAndUnlockProduct", RequestNamespace:="http://tempuri.org/DBService/Service1", ResponseNamespace:="http://tempuri.org/DBService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AuthorizeKeyAndUnlockProduct(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String) As String
            ' Order is ProductID, FirstName, LastName, email, LIcenseKey, ProductKey; this
            ' operation puts ProductID first, unlike ActivateProduct.
            Dim results() As Object = Me.Invoke("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey})
            Return CType(results(0), String)
        End Function

        Public Function BeginAuthorizeKeyAndUnlockProduct(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the same six-value array as the blocking call and starts the request without
            ' waiting for the reply.
            Return Me.BeginInvoke("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey}, callback, asyncState)
        End Function

        Public Function EndAuthorizeKeyAndUnlockProduct(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits for completion and rethrows any fault from the background request,
            ' the same as every other End method in this class.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The String cast leaves a Nothing reply as Nothing, so callers should check for it
            ' before using the result.
            Return CType(results(0), String)
        End Function
    End Class

End Namespace
