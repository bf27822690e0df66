Namespace ASP
Partial Public Class dietary_dietbookingnew_aspx
    Inherits Global.Dietary_DietBookingNew

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    Private Shared __initialized As Boolean

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' The string resource is read only by the first instance and kept in shared fields for
        ' every later page instance.
        If (__initialized = False) Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
    End Sub

    '''<summary>
    '''FrameworkInitialize method.
    '''</summary>
    '''<remarks>
    '''DO NOT MODIFY contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' The pointer must be set before the control tree is built so that the tree's literal text
        ' can be rendered from the shared resource.
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation, so later reads of form, query-string or cookie values throw
        ' on input that looks like markup.
        Me.Request.ValidateInput()
    End Sub


    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1654337265
    End Function


    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
