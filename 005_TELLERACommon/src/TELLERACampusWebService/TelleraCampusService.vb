' Wraps each operation of a SOAP service in a typed method. Each method passes its operation name
' and its arguments, in parameter order, to SoapHttpClientProtocol.Invoke, then casts element 0 of
' the returned array. The two Authenticate calls return a String, the Get calls return a DataSet,
' and UpdateCourseDate returns nothing. Every call after authentication takes the token string as
' its first argument; GetCourses and GetCourseTimes also take a term ID.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace TELLERACampusWebService

    ''' <summary>
    ''' SOAP client of the Campus web service (its address is set through Url from
    ''' TELLERASettings.CampusWebServiceURL). Every call after AuthenticateUser or
    ''' AuthenticateNetworkUser passes the token they return.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="TelleraCampusServiceSoap", [Namespace]:="http://tempuri.org/")>
    Partial Public Class TelleraCampusService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private Const ServiceNamespace As String = "http://tempuri.org/"

        <SoapDocumentMethod(ServiceNamespace & "AuthenticateUser", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function AuthenticateUser(ByVal userName As String, ByVal password As String) As String
            ' Invoke returns the response values as an object array, and index 0 holds the
            ' operation's return value, here the token.
            Return CType(Me.Invoke("AuthenticateUser", New Object() {userName, password})(0), String)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "AuthenticateNetworkUser", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function AuthenticateNetworkUser(ByVal networkID As String) As String
            ' Only the network ID is sent, with no password, unlike AuthenticateUser.
            Return CType(Me.Invoke("AuthenticateNetworkUser", New Object() {networkID})(0), String)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetBuildings", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetBuildings(ByVal token As String) As DataSet
            ' The DataSet is deserialized from the SOAP response and is returned as is, with no
            ' tables checked here.
            Return CType(Me.Invoke("GetBuildings", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetRooms", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetRooms(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetRooms", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetRoomTypes", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetRoomTypes(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetRoomTypes", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetUnits", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetUnits(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetUnits", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetSubjects", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetSubjects(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetSubjects", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetTerms", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetTerms(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetTerms", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetInstructors", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetInstructors(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetInstructors", New Object() {token})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetCourseTypes", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetCourseTypes(ByVal token As String) As DataSet
            Return CType(Me.Invoke("GetCourseTypes", New Object() {token})(0), DataSet)
        End Function

        ''' <summary>
        ''' This is one of the two calls that narrow the result to a term, with the term ID sent as
        ''' a string.
        ''' </summary>
        <SoapDocumentMethod(ServiceNamespace & "GetCourses", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetCourses(ByVal token As String, ByVal termID As String) As DataSet
            ' The array order (token, termID) must match the parameter order, because Invoke maps
            ' the values to the request elements by position.
            Return CType(Me.Invoke("GetCourses", New Object() {token, termID})(0), DataSet)
        End Function

        <SoapDocumentMethod(ServiceNamespace & "GetCourseTimes", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Function GetCourseTimes(ByVal token As String, ByVal termID As String) As DataSet
            ' This takes the same token and termID pair as GetCourses.
            Return CType(Me.Invoke("GetCourseTimes", New Object() {token, termID})(0), DataSet)
        End Function

        ''' <summary>
        ''' The two IDs are sent as integers, after the token.
        ''' </summary>
        <SoapDocumentMethod(ServiceNamespace & "UpdateCourseDate", RequestNamespace:=ServiceNamespace, ResponseNamespace:=ServiceNamespace)>
        Public Sub UpdateCourseDate(ByVal token As String, ByVal courseDatesID As Integer, ByVal roomID As Integer)
            ' This is a Sub, so the Invoke result is discarded. A SOAP fault from the service
            ' surfaces as a SoapException thrown by Invoke.
            Me.Invoke("UpdateCourseDate", New Object() {token, courseDatesID, roomID})
        End Sub

    End Class

End Namespace
