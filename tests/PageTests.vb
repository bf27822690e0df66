Public Class PageTests

    <Fact>
    Public Sub PageOpensWithItsTablesAndThePanelHoldingItsWholeContent()
        Dim page = SitePage.Open()

        Assert.Contains("<form method=""post"" action=""DietBookingNew.aspx"" id=""DietBooking"">", page.Html)
        Assert.Matches("<div class=""TitleDisplay"">\s*DIET BOOKING\s*</div>", page.Html)
        ' The entry table's header and footer entry row, and the extra table's header.
        Assert.Contains("PopupAddDiet(&#39;Diet&#39;);", page.Html)
        Assert.Single(page.Values("txt_DietType"))
        Assert.Contains("PopupAddDiet(&#39;Extra&#39;);", page.Html)
        ' The divs from UpdatePanel1's opening tag balance only after the content template's last control.
        Dim panel = page.Html.IndexOf("<div id=""UpdatePanel1"" style=""width: 100%; height: 100%"">")
        Dim depth = 0
        Dim closing = -1
        For Each tag As Match In Regex.Matches(page.Html.Substring(panel), "<div\b|</div>")
            depth += If(tag.Value = "</div>", -1, 1)
            If depth = 0 Then
                closing = panel + tag.Index
                Exit For
            End If
        Next
        Assert.InRange(page.Html.IndexOf("id=""btnloaddiet"""), panel, closing)
    End Sub

End Class
