''' <summary>
''' Checks the diet booking page end to end against the site at SITE_URL, driving it through
''' SitePage posts and reading back its fields. The shared constructor runs once before these tests
''' and appends rows to the XML store in the site's App_Data, which every test then reads through
''' the page. IP100 has three diet rows (serials 11, 12, 13, the second billed) and one extra item,
''' IP200 has one row (serial 15), and IP301 to IP308 have one row each for the concurrent-save
''' test.
''' </summary>
Public Class DietBookingTests

    ' Writes the served copy's store with the patients that these tests use.
    Shared Sub New()
        Dim path = IO.Path.Combine(Environment.GetEnvironmentVariable("SITE_DIR"), "App_Data", "DietBooking.xml")
        Dim store As New Data.DataSet()
        store.ReadXml(path)
        ' Rows.Add fills columns by position, so each list must follow the column order of the
        ' table read from the store; the last Patient value is the bed that the search shows (B3
        ' for IP100).
        store.Tables("Patient").Rows.Add("IP100", "P100", "Asha Menon", "Dr. Rao", "2026-12-01", "Fever", "NS-2", "204", "B3")
        store.Tables("Patient").Rows.Add("IP200", "P200", "Ravi Kumar", "Dr. Iyer", "2026-12-03", "Fracture", "NS-1", "110", "B1")
        ' DietBooking values begin with IP number, serial, person type, diet type, diet code,
        ' supply time and supply code; the tenth and eleventh values come back as hdnChangetodays
        ' and hdnBilled.
        store.Tables("DietBooking").Rows.Add("IP100", "11", "P", "Soft Diet", "D1", "08:00", "S1", "I", "1", "Y", "N", "1")
        store.Tables("DietBooking").Rows.Add("IP100", "12", "B", "Liquid Diet", "D2", "13:00", "S2", "I", "2", "N", "Y", "2")
        store.Tables("DietBooking").Rows.Add("IP200", "15", "P", "Normal Diet", "D4", "08:00", "S1", "I", "1", "N", "N", "1")
        ' Serial 13 is added after IP200's row, yet searching IP100 lists 11, 12, 13, because the
        ' page shows only the searched patient's rows.
        store.Tables("DietBooking").Rows.Add("IP100", "13", "P", "Fruit Diet", "D3", "19:00", "S3", "I", "3", "N", "N", "1")
        store.Tables("ExtraItem").Rows.Add("IP100", "21", "P")
        ' For i = 3 this adds IP303 with serial 3 and bed B3, so each of the eight patients has
        ' exactly one diet row.
        For i = 1 To 8
            store.Tables("Patient").Rows.Add("IP30" & i, "P30" & i, "Patient " & i, "Dr. Rao", "2026-12-05", "Fever", "NS-3", "30" & i, "B" & i)
            store.Tables("DietBooking").Rows.Add("IP30" & i, CStr(i), "P", "Soft Diet", "D1", "08:00", "S1", "I", "1", "N", "N", "1")
        Next
        store.WriteXml(path, Data.XmlWriteMode.WriteSchema)
    End Sub

    Private Shared Function Search(ByVal ipNo As String) As SitePage
        Return SitePage.Open().Post("txtIpNo=" & ipNo, "btnSearch=Search")
    End Function

    <Fact>
    Public Sub SearchShowsTheKnownPatientAndTheirDietsInThePanel()
        ' The async postback names UpdatePanel1 and btnSearch in ScriptManager1's field; the reply
        ' is a partial-page delta, which SitePage parses for the inputs inside the panel.
        Dim delta = SitePage.Open().PostAsync("ScriptManager1=UpdatePanel1|btnSearch", "__ASYNCPOST=true", "txtIpNo=IP100", "btnSearch=Search")
        Dim page As New SitePage(delta)

        Assert.Contains("|updatePanel|UpdatePanel1|", delta)
        Assert.Contains("<div id=""divLbl_pId"">P100</div>", delta)
        Assert.Contains("<div id=""divLbl_PatientName"">Asha Menon</div>", delta)
        Assert.Contains("<div id=""divLbl_BedNo"">B3</div>", delta)
        Assert.Equal({"P100", "IP100", "IP100"}, {page.Fields("hdnPatNo"), page.Fields("hdnInpatNo"), page.Fields("hidipnumber")})
        Assert.Equal({"1", "2", "3"}, page.Values("hdndietLItemId"))
        Assert.Equal({"11", "12", "13"}, page.Values("hdndietLSerialNo"))
        ' The person-type cells follow the rows' P, B, P values, and the expected styles line up
        ' with the rows' tenth values Y, N, N.
        Assert.Equal({"Patient", "By-Stander", "Patient"}, Regex.Matches(delta, "<td class=''>\s*(Patient|By-Stander)\s*</td>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        Assert.Equal({"display:block;width:10px", "display:none", "display:none"}, Regex.Matches(delta, "<td class='' style='(display:[^']*)'>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        Assert.Equal({"21"}, page.Values("hidExtraDbSerialNo"))
    End Sub

    <Fact>
    Public Sub SearchForAnUnknownPatientClearsTheHeaderAndTheLists()
        ' Searching IP100 first fills the header and lists, so the search for unseeded IP999 has
        ' to clear them.
        Dim page = Search("IP100").Post("txtIpNo=IP999", "btnSearch=Search")

        Assert.Contains("<div id=""divLbl_PatientName""></div>", page.Html)
        Assert.Equal({"", "", ""}, {page.Fields("hdnPatNo"), page.Fields("hdnInpatNo"), page.Fields("hidipnumber")})
        Assert.Empty(page.Values("hdndietLItemId"))
        Assert.Empty(page.Values("hidExtraDbSerialNo"))
    End Sub

    <Fact>
    Public Sub LoadDietListsTheDietsOfTheIpNumber()
        ' No search comes first: the hidden IP number and the load-diet event target alone fill
        ' both lists.
        Dim page = SitePage.Open().Post("hidipnumber=IP100", "__EVENTTARGET=btnloaddiet")

        Assert.Equal({"11", "12", "13"}, page.Values("hdndietLSerialNo"))
        Assert.Equal({"21"}, page.Values("hidExtraDbSerialNo"))
    End Sub

    <Fact>
    Public Sub AddRowAppendsTheFooterEntryWithTheNextNumber()
        ' Repeater items start at ctl01, so ctl03 is the third row (serial 13); after it is
        ' deleted, the footer entry is appended with item id 3 and serial NIL.
        Dim page = Search("IP100").Post("ctl03$ImageButton1").Post("OptDiet_PersonType=B", "Txt_SupplyTime=21:00", "hidFooterSupplyCode=S5", "txt_DietType=Diabetic Diet", "hdnFooterDietCode=D5", "txtItem_qty=3", "DietListingImagebtnAdd")

        Assert.Equal({"1", "2", "3"}, page.Values("hdndietLItemId"))
        Assert.Equal({"11", "12", "NIL"}, page.Values("hdndietLSerialNo"))
        Assert.Equal({"P", "B", "B"}, page.Values("hdndietLPersonType"))
        Assert.Equal({"Soft Diet", "Liquid Diet", "Diabetic Diet"}, page.Values("hdndietLDietType"))
        Assert.Equal({"D1", "D2", "D5"}, page.Values("hdndietLDietCode"))
        Assert.Equal({"08:00", "13:00", "21:00"}, page.Values("hdndietLSupplyTime"))
        Assert.Equal({"S1", "S2", "S5"}, page.Values("hdndietLSupplyCode"))
        Assert.Equal({"1", "2", "3"}, page.Values("hdnDietQty"))
        Assert.Equal({"Y", "N", "N"}, page.Values("hdnChangetodays"))
        Assert.Equal({"N", "Y", "N"}, page.Values("hdnBilled"))
    End Sub

    <Fact>
    Public Sub DeleteRowRemovesTheRowOfItsNumber()
        Dim page = Search("IP100").Post("ctl03$ImageButton1")

        Assert.Equal({"1", "2"}, page.Values("hdndietLItemId"))
        Assert.Equal({"11", "12"}, page.Values("hdndietLSerialNo"))
    End Sub

    <Fact>
    Public Sub ClearKeepsTheRowsAndEmptiesTheEntryRow()
        Dim page = Search("IP100").Post("txt_DietType=Half typed", "txtItem_qty=2", "DietListingImagebtnClear")

        Assert.Equal({"11", "12", "13"}, page.Values("hdndietLSerialNo"))
        Assert.Equal({""}, page.Values("txt_DietType"))
        Assert.Equal({""}, page.Values("txtItem_qty"))
    End Sub

    <Fact>
    Public Sub BilledRowShowsBilledInsteadOfTheDeleteButton()
        Dim html = Search("IP100").Html

        ' Serial 12 is billed, so item ctl02 renders lblBilled and only ctl01 and ctl03 get delete
        ' buttons.
        Assert.Equal({"ctl01", "ctl03"}, Regex.Matches(html, "name=""RptrDietEntryTable\$(ctl\d+)\$ImageButton1""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        Assert.Equal({"ctl02"}, Regex.Matches(html, "id=""RptrDietEntryTable_(ctl\d+)_lblBilled_").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
    End Sub

    <Fact>
    Public Sub FooterPersonTypeIsByStanderOnlyForNpoCdWithAByStanderDiet()
        Dim page = SitePage.Open()

        ' Both posts start from the same opened page, so they differ only in hdnBystanderDietNPO.
        Dim byStander = page.Post("chk_Npo=on", "Sel_DietSetting=CD", "hdnBystanderDietNPO=1", "DietListingImagebtnClear")
        Dim patient = page.Post("chk_Npo=on", "Sel_DietSetting=CD", "DietListingImagebtnClear")

        Assert.Equal({"B", "B"}, byStander.Values("hdnFooterPersonType").Concat(byStander.Values("OptDiet_PersonType")))
        Assert.Equal({"P", "P"}, patient.Values("hdnFooterPersonType").Concat(patient.Values("OptDiet_PersonType")))
    End Sub

    <Fact>
    Public Sub ExtraTableHasTheChargeableColumnOnlyWhenHdnchargeableIsZero()
        Dim page = SitePage.Open()

        Assert.DoesNotContain("id=""thchargeable""", page.Html)
        Assert.Contains("id=""thchargeable""", page.Post("hdnchargeable=0", "hidipnumber=IP100", "__EVENTTARGET=btnloaddiet").Html)
    End Sub

    <Fact>
    Public Sub SaveStoresTheRowsAndGivesNewRowsTheNextSerial()
        Dim added = Search("IP200").Post("txt_DietType=Soft Diet", "hdnFooterDietCode=D1", "Txt_SupplyTime=08:00", "txtItem_qty=1", "DietListingImagebtnAdd")

        Dim saved = added.Post("__EVENTTARGET=btSave")
        Dim again = Search("IP200")

        ' IP200 already had serial 15, so the added row is saved as 16, while IP100's serials stay
        ' 11, 12, 13.
        Assert.Equal({"15", "16"}, saved.Values("hdndietLSerialNo"))
        Assert.Equal({"15", "16"}, again.Values("hdndietLSerialNo"))
        Assert.Equal({"Normal Diet", "Soft Diet"}, again.Values("hdndietLDietType"))
        Assert.Equal({"11", "12", "13"}, Search("IP100").Values("hdndietLSerialNo"))
    End Sub

    <Fact>
    Public Sub SavesAtTheSameTimeAllKeepTheirChanges()
        Dim ipNos = Enumerable.Range(1, 8).Select(Function(i) "IP30" & i).ToArray()
        ' ctl01 is each patient's only row, so every page is left with an empty list.
        Dim emptied = ipNos.Select(Function(ipNo) Search(ipNo).Post("ctl01$ImageButton1")).ToArray()
        ' Raising the per-host connection limit lets all eight saves be in flight at once instead
        ' of queuing.
        ServicePointManager.DefaultConnectionLimit = emptied.Length

        ' Eight saves for different patients hit the one store file at once; each patient must
        ' still end with no rows, so no save may overwrite another's.
        Threading.Tasks.Parallel.ForEach(emptied, Sub(page) page.Post("__EVENTTARGET=btSave"))

        Assert.All(ipNos, Sub(ipNo) Assert.Empty(Search(ipNo).Values("hdndietLItemId")))
    End Sub

    <Fact>
    Public Sub StoreIsNotServed()
        ' WebClient throws WebException on an error status, and its Response carries the 404 that
        ' the store file must give.
        Dim refused = Assert.Throws(Of WebException)(Function() New WebClient().DownloadString(Environment.GetEnvironmentVariable("SITE_URL") & "/App_Data/DietBooking.xml"))

        Assert.Equal(HttpStatusCode.NotFound, CType(refused.Response, HttpWebResponse).StatusCode)
    End Sub

End Class
