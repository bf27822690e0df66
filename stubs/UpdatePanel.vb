' Stand-in for the .NET Framework 4 UpdatePanel, whose IAttributeAccessor Mono's
' System.Web.UI.UpdatePanel lacks: the compiled page's New UpdatePanel() in namespace ASP makes
' this class, which keeps the attributes that the page sets and writes them on the panel's element.
Namespace ASP
    Public Class UpdatePanel
        Inherits System.Web.UI.UpdatePanel
        Implements IAttributeAccessor

        Private ReadOnly _attributes As New AttributeCollection(New StateBag())

        Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
            Return _attributes(key)
        End Function

        Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
            _attributes(key) = value
        End Sub

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            _attributes.AddAttributes(writer)
            MyBase.Render(writer)
        End Sub
    End Class
End Namespace
