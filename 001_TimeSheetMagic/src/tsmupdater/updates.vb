Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tsmupdater

    '''<remarks>The vendor's update service. Its address is My.Settings' TimeSheetMagic_tsmupdater_updates.</remarks>
    <System.Web.Services.WebServiceBindingAttribute(Name:="updatesSoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class updates
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each instance reads the service address from My.Settings when it is built, so a changed
        ''' setting applies only to clients created after the change.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Url = Global.TimeSheetMagic.My.MySettings.Default.TimeSheetMagic_tsmupdater_updates
        End Sub

        ''' <summary>
        ''' Sends the whole clsProgram, and the service receives the message in its Log property, so
        ''' callers set Log before calling.
        ''' </summary>
        <SoapDocumentMethodAttribute("http://tempuri.org/WriteToLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Sub WriteToLog(ByVal program As clsProgram)
            ' Invoke posts a SOAP request with the action named in the attribute and blocks until
            ' the reply arrives or an exception is thrown.
            Me.Invoke("WriteToLog", New Object() {program})
        End Sub

        <SoapDocumentMethodAttribute("http://tempuri.org/isUpdateAvailable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function isUpdateAvailable(ByVal program As clsProgram) As Boolean
            ' Invoke returns the reply's values as an array with the return value first, so
            ' results(0) holds the Boolean.
            Dim results() As Object = Me.Invoke("isUpdateAvailable", New Object() {program})
            Return CType(results(0), Boolean)
        End Function

        <SoapDocumentMethodAttribute("http://tempuri.org/updateInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function updateInformation(ByVal program As clsProgram) As clsUpdateInfo
            ' results(0) is deserialized as clsUpdateInfo; callers build the download address from
            ' UpdatePath, a slash, then filename.
            Dim results() As Object = Me.Invoke("updateInformation", New Object() {program})
            Return CType(results(0), clsUpdateInfo)
        End Function
    End Class

    <XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Partial Public Class clsProgram
        ''' <summary>
        ''' Each property is serialized as an XML element in the tempuri.org namespace, which has to
        ''' match what the service expects.
        ''' </summary>
        Public Property ProgramName As String
        Public Property CompanyName As String
        Public Property CurrentVersion As String
        Public Property CDKey As String
        Public Property Log As String
    End Class

    <XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Partial Public Class clsUpdateInfo
        ''' <summary>
        ''' filename may include a path; the callers keep only its last part as the local file name.
        ''' </summary>
        Public Property filename As String
        Public Property UpdatePath As String
        ''' <summary>
        ''' NewVersion is what the callers store as the installed version once the downloaded file
        ''' is saved.
        ''' </summary>
        Public Property NewVersion As String
    End Class

    Partial Public Class SessionOverCompletedEventArgs
        Inherits AsyncCompletedEventArgs
        ''' <summary>
        ''' These event-argument classes only pass the error, the cancellation flag and the user
        ''' state on to AsyncCompletedEventArgs, and none of them carries a result.
        ''' </summary>
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Partial Public Class isUpdateAvailableCompletedEventArgs
        Inherits AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Partial Public Class testCompletedEventArgs
        Inherits AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Partial Public Class updateInformationCompletedEventArgs
        Inherits AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
End Namespace
