Namespace __ASP
''' <summary>
''' Hands each request for Dietary/DietBookingNew.aspx (mapped in web.config) a page made by the
''' page factory.
''' </summary>
Public Class DietBookingNewHandlerFactory
    Implements IHttpHandlerFactory

    Public Function GetHandler(ByVal context As HttpContext, ByVal requestType As String, ByVal url As String, ByVal pathTranslated As String) As IHttpHandler Implements IHttpHandlerFactory.GetHandler
        Return CType(FastObjectFactory_app_web_dietbookingnew_aspx_ee933f07.Create_ASP_dietary_dietbookingnew_aspx(), IHttpHandler)
    End Function

    Public Sub ReleaseHandler(ByVal handler As IHttpHandler) Implements IHttpHandlerFactory.ReleaseHandler
    End Sub

End Class
End Namespace
