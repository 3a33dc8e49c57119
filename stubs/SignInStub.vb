' Stand-in for the record system's sign-in, which is not part of this page: every session is signed in as
' the user that web.config names (appSettings SignIn.UserCode, SignIn.UserName, SignIn.HoCode), and the
' hospital time is the server's clock, so that the page finds the session values it reads.
Imports System.Configuration
Imports System.Globalization
Imports System.Web

Public Class SignInStub
    Implements IHttpModule

    Public Sub Init(ByVal app As HttpApplication) Implements IHttpModule.Init
        AddHandler app.PostAcquireRequestState, AddressOf SignIn
    End Sub

    Private Sub SignIn(ByVal sender As Object, ByVal e As EventArgs)
        Dim session = HttpContext.Current.Session
        If session Is Nothing Then Exit Sub
        If session("UserCode") Is Nothing Then
            session("UserCode") = ConfigurationManager.AppSettings("SignIn.UserCode")
            session("UserName") = ConfigurationManager.AppSettings("SignIn.UserName")
            session("HoCode") = ConfigurationManager.AppSettings("SignIn.HoCode")
        End If
        session("HospitalTime") = Date.Now.ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture)
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class
