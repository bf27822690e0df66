''' <summary>
''' Code-behind of Dietary/DietBookingNew.aspx: finds a patient, lists the booked diets and extra
''' items, edits the booked list on the page and saves it to the store that the DietBookingStore
''' setting names.
''' </summary>
Partial Class Dietary_DietBookingNew
    Inherits System.Web.UI.Page

    ' A booked diet row's columns, and the hidden fields of a repeater item that hold them.
    Private Shared ReadOnly DietColumns() As String = {"ItemSlno", "DbSerialNo", "PersonType", "DietType", "DietCode", "SupplyTime", "SupplyCode", "ItemCancel", "DietOrder", "ChangeTodays", "DietIfBilled", "Qty"}
    Private Shared ReadOnly DietFields() As String = {"hdndietLItemId", "hdndietLSerialNo", "hdndietLPersonType", "hdndietLDietType", "hdndietLDietCode", "hdndietLSupplyTime", "hdndietLSupplyCode", "hdndietLItemCancel", "hdndietOrder", "hdnChangetodays", "hdnBilled", "hdnDietQty"}
    ' The footer's entry fields for the same columns; the new row's ItemSlno is the next number.
    Private Shared ReadOnly FooterFields() As String = {Nothing, "hidFooterSerialNo", "OptDiet_PersonType", "txt_DietType", "hdnFooterDietCode", "Txt_SupplyTime", "hidFooterSupplyCode", "hidFooterItemCancel", "hidFooterDietOrder", "hidFooterAddToday", "hidFooterBilled", "txtItem_qty"}
    Private Shared ReadOnly ExtraColumns() As String = {"ItemSlno", "DbSerialNo", "PersonType"}
    ' The Patient columns that the header divs show, in the order of the divs.
    Private Shared ReadOnly PatientColumns() As String = {"PatNo", "PatientName", "DocName", "IpNo", "AdmitDate", "AdmitReason", "NursingStation", "Room", "BedNo"}

    Private Function StorePath() As String
        Return Server.MapPath(ConfigurationManager.AppSettings("DietBookingStore"))
    End Function

    ' Requests run at the same time: one at a time reads the store file or saves it.
    Private Shared ReadOnly StoreLock As New Object()

    Private Function ReadStore() As DataSet
        Dim store As New DataSet()
        SyncLock StoreLock
            store.ReadXml(StorePath())
        End SyncLock
        Return store
    End Function

    ' The rows of one store table that belong to an IP number, in stored order.
    Private Shared Function PatientRows(ByVal store As DataSet, ByVal table As String, ByVal ipNo As String) As List(Of DataRow)
        Return store.Tables(table).Rows.Cast(Of DataRow)().Where(Function(row) Convert.ToString(row("IpNo")) = ipNo).ToList()
    End Function

    ' A list with the given columns of the rows, their ItemSlno numbered 1, 2, ... in order.
    Private Shared Function NumberedList(ByVal rows As IEnumerable(Of DataRow), ByVal columns() As String) As DataTable
        Dim list As New DataTable()
        For Each column In columns
            list.Columns.Add(column)
        Next
        For Each row In rows
            Dim item = list.Rows.Add(list.Rows.Count + 1)
            For Each column In columns.Skip(1)
                item(column) = Convert.ToString(row(column))
            Next
        Next
        Return list
    End Function

    Private Sub BindDiets(ByVal list As DataTable)
        RptrDietEntryTable.DataSource = list
        RptrDietEntryTable.DataBind()
    End Sub

    ' Lists the given booked diets and extra items.
    Private Sub BindLists(ByVal diets As IEnumerable(Of DataRow), ByVal extras As IEnumerable(Of DataRow))
        BindDiets(NumberedList(diets, DietColumns))
        RptrExtraItemTable.DataSource = NumberedList(extras, ExtraColumns)
        RptrExtraItemTable.DataBind()
    End Sub

    ' Lists the booked diets and the extra items of an IP number from the store.
    Private Sub LoadDiets(ByVal store As DataSet, ByVal ipNo As String)
        BindLists(PatientRows(store, "DietBooking", ipNo), PatientRows(store, "ExtraItem", ipNo))
    End Sub

    ' The booked diet rows on the page, read back from each item's hidden fields.
    Private Function PostedDiets() As DataTable
        Dim list = NumberedList(New DataRow() {}, DietColumns)
        For Each item As RepeaterItem In RptrDietEntryTable.Items
            list.Rows.Add(DietFields.Select(Function(id) CType(item.FindControl(id), HtmlInputHidden).Value).ToArray())
        Next
        Return list
    End Function

    ' Not named Page_Load: the compiled page keeps AutoEventWireup on, which would call a Page_Load
    ' once more beside its Handles clause.
    Protected Sub Dietary_DietBookingNew_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            BindLists(New DataRow() {}, New DataRow() {})
        End If
    End Sub

    Protected Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Dim store = ReadStore()
        Dim patient = PatientRows(store, "Patient", txtIpNo.Value).FirstOrDefault()
        Dim header() As HtmlGenericControl = {divLbl_pId, divLbl_PatientName, divLbl_DocName, divLbl_IpNo, divLbl_AdmitDate, div_AdmitReason, divLbl_NursingStation, Div_Room, divLbl_BedNo}
        Dim values = PatientColumns.Select(Function(column) If(patient Is Nothing, "", Convert.ToString(patient(column)))).ToArray()
        For i = 0 To header.Length - 1
            header(i).InnerText = values(i)
        Next
        hdnPatNo.Value = values(0)
        hdnInpatNo.Value = values(3)
        hidipnumber.Value = values(3)
        LoadDiets(store, hidipnumber.Value)
    End Sub

    Protected Sub btnloaddiet_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnloaddiet.ServerClick
        LoadDiets(ReadStore(), hidipnumber.Value)
    End Sub

    Protected Sub RptrDietEntryTable_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles RptrDietEntryTable.ItemCommand
        Dim list = PostedDiets()
        Dim rows = list.Rows.Cast(Of DataRow)()
        Select Case e.CommandName
            Case "AddRow"
                Dim row = list.NewRow()
                row("ItemSlno") = rows.Select(Function(r) CInt(r("ItemSlno"))).DefaultIfEmpty().Max() + 1
                For i = 1 To FooterFields.Length - 1
                    Dim field As Object = e.Item.FindControl(FooterFields(i))
                    row(DietColumns(i)) = field.Value
                Next
                list.Rows.Add(row)
            Case "DeleteRow"
                list.Rows.Remove(rows.First(Function(r) r("ItemSlno") = e.CommandArgument))
        End Select
        BindDiets(list)
    End Sub

    Protected Sub RptrDietEntryTable_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles RptrDietEntryTable.ItemDataBound
        Select Case e.Item.ItemType
            Case ListItemType.Item, ListItemType.AlternatingItem
                Dim billed As Boolean = e.Item.DataItem("DietIfBilled") = "Y"
                e.Item.FindControl("lblBilled").Visible = billed
                e.Item.FindControl("ImageButton1").Visible = Not billed
            Case ListItemType.Footer
                Dim personType = CType(e.Item.FindControl("OptDiet_PersonType"), HtmlSelect)
                personType.Items.Add(New ListItem("Patient", "P"))
                personType.Items.Add(New ListItem("By-Stander", "B"))
                personType.Value = CType(e.Item.FindControl("hdnFooterPersonType"), HtmlInputHidden).Value
        End Select
    End Sub

    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSave.Click
        SyncLock StoreLock
            Dim store = ReadStore()
            Dim bookings = store.Tables("DietBooking")
            Dim serial = bookings.Rows.Cast(Of DataRow)().Select(Function(row) CInt(Val(Convert.ToString(row("DbSerialNo"))))).DefaultIfEmpty().Max()
            For Each row In PatientRows(store, "DietBooking", hidipnumber.Value)
                row.Delete()
            Next
            For Each posted As DataRow In PostedDiets().Rows
                Dim row = bookings.NewRow()
                row("IpNo") = hidipnumber.Value
                For Each column In DietColumns.Skip(1)
                    row(column) = posted(column)
                Next
                If posted("DbSerialNo") = "NIL" Then
                    serial += 1
                    row("DbSerialNo") = serial.ToString()
                End If
                bookings.Rows.Add(row)
            Next
            store.AcceptChanges()
            store.WriteXml(StorePath(), XmlWriteMode.WriteSchema)
            LoadDiets(store, hidipnumber.Value)
        End SyncLock
    End Sub

End Class
