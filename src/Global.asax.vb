''' <summary>
''' Stand-in for the sign-in of the larger program, which puts the signed-in user's hospital code in
''' Session("HoCode"). Here every new session gets the hospital code set in web.config.
''' </summary>
Public Class Global_asax
    Inherits System.Web.HttpApplication

    Protected Sub Session_Start(sender As Object, e As EventArgs)
        Session("HoCode") = System.Configuration.ConfigurationManager.AppSettings("HoCode")
    End Sub
End Class
