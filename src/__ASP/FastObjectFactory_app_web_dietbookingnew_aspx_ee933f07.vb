' Supplies a shared method that returns a new ASP.dietary_dietbookingnew_aspx instance typed as
' Object.
Namespace __ASP
Friend Class FastObjectFactory_app_web_dietbookingnew_aspx_ee933f07
    ''' <summary>
    ''' Private constructor, so the class cannot be instantiated and callers use only the shared
    ''' method.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_dietary_dietbookingnew_aspx() As [Object]
        Return New ASP.dietary_dietbookingnew_aspx
    End Function

End Class
End Namespace
