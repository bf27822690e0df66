Partial Class Dietary_DietBookingNew
    Inherits System.Web.UI.Page

End Class
