Namespace ASP
Partial Public Class dietary_dietbookingnew_aspx

    ''' <summary>
    ''' Item template of RptrDietEntryTable, run once for each RepeaterItem the repeater creates. It
    ''' builds one table row whose first cell holds the twelve hidden fields and the row number. The
    ''' data-bound literal then closes that cell and opens the visible columns. The order of the
    ''' AddParsedSubObject calls is the render order, so moving a call moves its output within the
    ''' row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control69(__ctrl As Control)
        ' Each of these twelve fields is built by one of control70 to control81. Each builder
        ' hooks DataBinding to copy one column of the row's data item, so the fields hold row
        ' values only after the repeater is data bound.
        Dim itemSlno, serialNo, personType, dietType, dietCode, supplyTime, supplyCode, itemCancel, dietOrder, changeTodays, billed, dietQty As HtmlInputHidden
        Dim rowText As DataBoundLiteralControl
        Dim todayButton As ImageButton
        Dim deleteCell, closeCell, billedCell As HtmlTableCell
        Dim parser As IParserAccessor = __ctrl
        ' This literal opens the row and its first cell. The cell stays open across the hidden
        ' fields and is closed by fixed piece 1 of rowText; the final literal closes the row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            "))
        itemSlno = __BuildControl__control70()
        parser.AddParsedSubObject(itemSlno)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        serialNo = __BuildControl__control71()
        parser.AddParsedSubObject(serialNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        personType = __BuildControl__control72()
        parser.AddParsedSubObject(personType)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        dietType = __BuildControl__control73()
        parser.AddParsedSubObject(dietType)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        dietCode = __BuildControl__control74()
        parser.AddParsedSubObject(dietCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        supplyTime = __BuildControl__control75()
        parser.AddParsedSubObject(supplyTime)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        supplyCode = __BuildControl__control76()
        parser.AddParsedSubObject(supplyCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        itemCancel = __BuildControl__control77()
        parser.AddParsedSubObject(itemCancel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        dietOrder = __BuildControl__control78()
        parser.AddParsedSubObject(dietOrder)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        changeTodays = __BuildControl__control79()
        parser.AddParsedSubObject(changeTodays)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        billed = __BuildControl__control80()
        parser.AddParsedSubObject(billed)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ' No whitespace literal follows dietQty because rowText begins with its own whitespace
        ' piece before it writes the row number.
        dietQty = __BuildControl__control81()
        parser.AddParsedSubObject(dietQty)
        ' rowText ends by opening the marker cell with a style that shows the cell only when
        ' ChangeTodays is "Y". The todayButton added next therefore renders inside that cell and
        ' is hidden along with it.
        rowText = __BuildControl__control82()
        parser.AddParsedSubObject(rowText)
        todayButton = __BuildControl__control83()
        parser.AddParsedSubObject(todayButton)
        ' This closes the marker cell opened by rowText, not the first cell of the row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        "))
        ' The three trailing cells are server controls. deleteCell wraps the DeleteRow button,
        ' closeCell holds only whitespace, and billedCell wraps the Billed label. Their inner
        ' controls come from control85 and control88, which the cell builders call, so those
        ' numbers do not appear here.
        deleteCell = __BuildControl__control84()
        parser.AddParsedSubObject(deleteCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        closeCell = __BuildControl__control86()
        parser.AddParsedSubObject(closeCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        billedCell = __BuildControl__control87()
        parser.AddParsedSubObject(billedCell)
        ' Closes the row. The trailing whitespace sits between this row and the next item or the
        ' footer.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </tr>" & vbCrLf & "                                "))
    End Sub

    ''' <summary>
    ''' The footer hidden fields start with fixed values rather than bound ones: item number and
    ''' diet order are empty, serial is "NIL", the cancel flag is "I", and the add-today and billed
    ''' flags are "N". They post back with these values unless the browser changes them.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFootItemSlno"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterSerialNo"
        ' The serial starts as the text NIL rather than empty, so code reading it back sees NIL
        ' until the browser changes it.
        ctl.Value = "NIL"
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control92() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterItemCancel"
        ctl.Value = "I"
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterDietOrder"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterAddToday"
        ctl.Value = "N"
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterBilled"
        ctl.Value = "N"
        Return ctl
    End Function

    ''' <summary>
    ''' This builder gives the select an ID and classes but no options, so any options must be added
    ''' to it at run time.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As HtmlSelect
        Dim ctl As New HtmlSelect()
        ctl.TemplateControl = Me
        ctl.ID = "OptDiet_PersonType"
        CType(ctl, IAttributeAccessor).SetAttribute("class", "input_allocate bedshift_popup_txt2 Mandatory jumpFocusToNext clsNPOStatus")
        Return ctl
    End Function

    ''' <summary>
    ''' hdnFooterPersonType is the only footer field with a DataBinding handler. Its value is
    ''' therefore set each time the footer is bound and reflects the page controls at that moment.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnFooterPersonType"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control97
        Return ctl
    End Function

    ''' <summary>
    ''' The value comes from page-level controls, not from the footer's data item, which is Nothing
    ''' for a footer. The container is cast but never read.
    ''' </summary>
    Public Sub __DataBinding__control97(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The result is "B" only when all three tests hold: chk_Npo is checked, Sel_DietSetting is
        ' exactly "CD", and hdnBystanderDietNPO is not empty. Checked, "CD" and "1" gives "B";
        ' checked, "CD" and "" gives "P"; unchecked always gives "P". AndAlso stops at the first
        ' false test.
        target.Value = Convert.ToString(IIf(chk_Npo.Checked AndAlso Sel_DietSetting.Value = "CD" AndAlso hdnBystanderDietNPO.Value <> "", "B", "P"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The placeholder item has value "0", so a posted "0" means no supply time was picked from the
    ''' list.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "--Select supply time--"
        Return item
    End Function

    ''' <summary>
    ''' Adds the placeholder as the list's only item, so ddlDietSupplyTime starts with exactly one
    ''' entry.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control99(__ctrl As ListItemCollection)
        Dim item As ListItem = __BuildControl__control100()
        __ctrl.Add(item)
    End Sub

    ''' <summary>
    ''' The list is hidden with display:none while the Txt_SupplyTime text box beside it stays
    ''' visible. Both still post back, because CSS display does not affect form submission.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As DropDownList
        Dim ctl As New DropDownList()
        ctl.TemplateControl = Me
        ' The skin is applied before the ID and attributes, so the values set below take priority
        ' over the theme.
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ID = "ddlDietSupplyTime"
        CType(ctl, IAttributeAccessor).SetAttribute("class", "chooseCombo")
        CType(ctl, IAttributeAccessor).SetAttribute("Style", "width: 90%; display: none;")
        __BuildControl__control99(ctl.Items)
        Return ctl
    End Function

    ''' <summary>
    ''' Txt_SupplyTime pairs with hidFooterSupplyCode. The text box holds what is typed, and the
    ''' hidden field gets no initial value, so it starts empty and posts whatever the browser holds.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As HtmlInputText
        Dim ctl As New HtmlInputText()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "text")
        ctl.ID = "Txt_SupplyTime"
        CType(ctl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctl, IAttributeAccessor).SetAttribute("class", "Mandatory clsDictList jumpFocusToNext clsNPOStatus")
        CType(ctl, IAttributeAccessor).SetAttribute("style", "width: 91%;")
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidFooterSupplyCode"
        Return ctl
    End Function

    ''' <summary>
    ''' txt_DietType pairs with hdnFooterDietCode in the same way: visible text plus a hidden code
    ''' that starts as "".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As HtmlInputText
        Dim ctl As New HtmlInputText()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "text")
        ctl.ID = "txt_DietType"
        CType(ctl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctl, IAttributeAccessor).SetAttribute("class", "Mandatory clsDictList jumpFocusToNext clsNPOStatus")
        CType(ctl, IAttributeAccessor).SetAttribute("style", "width: 92%;")
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control104() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnFooterDietCode"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As HtmlInputText
        Dim ctl As New HtmlInputText()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "text")
        ctl.ID = "txtItem_qty"
        ' MaxLength 2 limits typing in the browser to two characters, so "12" fits but "120"
        ' cannot be typed.
        ctl.MaxLength = 2
        CType(ctl, IAttributeAccessor).SetAttribute("class", "DataEntryBox jumpFocusToNext clsNPOStatus NumberBox")
        CType(ctl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-align: center; box-sizing: border-box")
        Return ctl
    End Function

    ''' <summary>
    ''' btnAddDiet sets no CommandName, so its click bubbles to the repeater's ItemCommand with an
    ''' empty command name. This differs from the AddRow and ClearTxt buttons.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As ImageButton
        Dim ctl As New ImageButton()
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ImageUrl = "../Img/today.png"
        CType(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 2px; margin-top: 1px;")
        ctl.CssClass = "NewButton clsNPOStatus clsaddButton"
        ctl.ID = "btnAddDiet"
        ctl.ToolTip = "Required Today"
        Return ctl
    End Function

    ''' <summary>
    ''' tdAddDiet is a server cell with its own ID, so it can be found in the footer item and shown
    ''' or hidden together with its button.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.TemplateControl = Me
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 23px")
        cell.ID = "tdAddDiet"
        Dim addButton As ImageButton
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        addButton = __BuildControl__control107()
        parser.AddParsedSubObject(addButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Return cell
    End Function

    ''' <summary>
    ''' AddRow and ClearTxt reach the repeater's ItemCommand with e.Item set to the footer item, so
    ''' the handler can look up the footer inputs through that item.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As ImageButton
        Dim ctl As New ImageButton()
        ctl.TemplateControl = Me
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ImageUrl = "../Img/OK.png"
        CType(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 2px; margin-top: 1px;")
        ctl.CommandName = "AddRow"
        ctl.CssClass = "NewButton clsNPOStatus clsaddButton"
        ctl.ID = "DietListingImagebtnAdd"
        ctl.ToolTip = "Add Item"
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As ImageButton
        Dim ctl As New ImageButton()
        ctl.TemplateControl = Me
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ImageUrl = "../Img/Clear.png"
        CType(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 2px; margin-top: 1px;")
        ctl.CommandName = "ClearTxt"
        ctl.CssClass = "NewButton clsNPOStatus clsaddButton"
        ctl.ID = "DietListingImagebtnClear"
        ctl.ToolTip = "Clear"
        Return ctl
    End Function

    ''' <summary>
    ''' Footer template, run once per binding of the repeater. The row is written with display:none,
    ''' which hides it in the browser but does not stop its inputs, hidden or visible, from posting
    ''' back.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control89(__ctrl As Control)
        Dim footerItemSlno As HtmlInputHidden
        Dim footerSupplyTime As HtmlInputText
        Dim footerSupplyCode As HtmlInputHidden
        Dim footerDietType As HtmlInputText
        Dim footerDietCode As HtmlInputHidden
        Dim footerItemQty As HtmlInputText
        Dim footerAddDietCell As HtmlTableCell
        Dim footerAddButton, footerClearButton As ImageButton
        Dim footerSerialNo, footerItemCancel, footerDietOrder, footerAddToday, footerBilled As HtmlInputHidden
        Dim footerPersonTypeSelect As HtmlSelect
        Dim footerPersonType As HtmlInputHidden
        Dim footerSupplyTimeList As DropDownList
        Dim parser As IParserAccessor = __ctrl
        ' The first cell holds the six hidden defaults. Person type, supply time, diet type and
        ' quantity each get their own cell, followed by the add-today, add and clear cells.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <tr style=""display: none;"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        footerItemSlno = __BuildControl__control90()
        parser.AddParsedSubObject(footerItemSlno)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerSerialNo = __BuildControl__control91()
        parser.AddParsedSubObject(footerSerialNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerItemCancel = __BuildControl__control92()
        parser.AddParsedSubObject(footerItemCancel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerDietOrder = __BuildControl__control93()
        parser.AddParsedSubObject(footerDietOrder)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerAddToday = __BuildControl__control94()
        parser.AddParsedSubObject(footerAddToday)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerBilled = __BuildControl__control95()
        parser.AddParsedSubObject(footerBilled)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        footerPersonTypeSelect = __BuildControl__control96()
        parser.AddParsedSubObject(footerPersonTypeSelect)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerPersonType = __BuildControl__control97()
        parser.AddParsedSubObject(footerPersonType)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        footerSupplyTimeList = __BuildControl__control98()
        parser.AddParsedSubObject(footerSupplyTimeList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerSupplyTime = __BuildControl__control101()
        parser.AddParsedSubObject(footerSupplyTime)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerSupplyCode = __BuildControl__control102()
        parser.AddParsedSubObject(footerSupplyCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        footerDietType = __BuildControl__control103()
        parser.AddParsedSubObject(footerDietType)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        footerDietCode = __BuildControl__control104()
        parser.AddParsedSubObject(footerDietCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%"">" & vbCrLf & "                                            "))
        footerItemQty = __BuildControl__control105()
        parser.AddParsedSubObject(footerItemQty)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        "))
        footerAddDietCell = __BuildControl__control106()
        ' tdAddDiet is added as a whole server cell, so unlike the other footer cells no literal
        ' opens a td before it.
        parser.AddParsedSubObject(footerAddDietCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <td class='' style=""width: 10px"">" & vbCrLf & "                                            "))
        footerAddButton = __BuildControl__control108()
        parser.AddParsedSubObject(footerAddButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class='' style=""width: 10px"">" & vbCrLf & "                                            "))
        footerClearButton = __BuildControl__control109()
        parser.AddParsedSubObject(footerClearButton)
        ' This is the only closing table tag in the entry repeater's output. Item rows emit bare
        ' tr elements and the surrounding div adds only whitespace, so the table opened before the
        ' item rows ends here.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
    End Sub

    ''' <summary>
    ''' Storing the repeater in RptrDietEntryTable before the templates are set gives page code a
    ''' reference to it once it is built. Each CompiledTemplateBuilder calls its build method into a
    ''' fresh RepeaterItem: control67 and control89 run once per binding, and control69 runs once
    ''' per data row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRptrDietEntryTable() As Repeater
        Dim ctl As New Repeater()
        RptrDietEntryTable = ctl
        ctl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control67))
        ctl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control69))
        ctl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control89))
        ctl.ID = "RptrDietEntryTable"
        Return ctl
    End Function

    ''' <summary>
    ''' The div scrolls vertically and keeps a 100px minimum height, so an empty list still holds
    ''' its space.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldiv_DietEntryList() As HtmlGenericControl
        Dim ctl As New HtmlGenericControl("div")
        div_DietEntryList = ctl
        ctl.TemplateControl = Me
        ctl.ID = "div_DietEntryList"
        CType(ctl, IAttributeAccessor).SetAttribute("style", "display: block; overflow-y: auto; padding: 2px; min-height: 100px;")
        Dim entryRepeater As Repeater
        Dim parser As IParserAccessor = ctl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        entryRepeater = __BuildControlRptrDietEntryTable()
        parser.AddParsedSubObject(entryRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctl
    End Function

    ''' <summary>
    ''' This image has the same ID as the add image in the entry repeater's header. Each sits in the
    ''' header item of a different repeater, and those items are separate naming containers, so the
    ''' IDs do not clash. Its onclick passes 'Extra' where the other image passes 'Diet'.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As HtmlImage
        Dim ctl As New HtmlImage()
        ctl.TemplateControl = Me
        ctl.ID = "imgAdditem"
        ctl.Src = "../Img/add.png"
        ctl.Alt = ""
        CType(ctl, IAttributeAccessor).SetAttribute("title", "Popup Cart")
        CType(ctl, IAttributeAccessor).SetAttribute("class", "NewButton clsaddButton")
        CType(ctl, IAttributeAccessor).SetAttribute("style", "padding: 0px; cursor: pointer; width: 24px; height: 24px;")
        CType(ctl, IAttributeAccessor).SetAttribute("onclick", "PopupAddDiet('Extra');")
        Return ctl
    End Function

    ''' <summary>
    ''' Header template of RptrExtraItemTable. The image is added as a child, and then a render
    ''' delegate replaces normal child rendering. The header's markup therefore comes from
    ''' __Render__control110, and the image appears only where that method renders it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control110(__ctrl As Control)
        Dim addItemImage As HtmlImage = __BuildControl__control111()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(addItemImage)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control110))
    End Sub

    ''' <summary>
    ''' Writes two resource blocks with an optional header cell between them, then the add image,
    ''' then the closing markup. 111657 plus 1371 is 113028, so the two blocks are adjacent and the
    ''' Chargeable cell is inserted at their join.
    ''' </summary>
    Private Sub __Render__control110(__w As HtmlTextWriter, parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 111657, 1371, True)
        ' The test is an exact string match on hdnchargeable, read at render time. "0" adds the
        ' Chargeable column header, while "", "1" or " 0" leave it out. Any change to the field
        ' earlier in the request takes effect here.
        If hdnchargeable.Value = "0" Then
            __w.Write(vbCrLf & "                                            <th id=""thchargeable"" rowspan='1' colspan='1' style=""width: 4%; text-align: center;"">Chargeable" & vbCrLf & "                                            </th>" & vbCrLf & "                                            ")
        End If
        Me.WriteUTF8ResourceString(__w, 113028, 387, True)
        ' Controls(0) is the add image because control110 adds it as the header's only child.
        ' Adding another child first would render that control here instead.
        parameterContainer.Controls(0).RenderControl(__w)
        ' The last header cell is empty and 10px wide, and the header row closes here.
        __w.Write(vbCrLf & "                                            </th>" & vbCrLf & "                                            <th align='left' rowspan='1' colspan='1' style=""width: 10px;""></th>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                ")
    End Sub

    ''' <summary>
    ''' Item template of RptrExtraItemTable. It builds one row whose single cell holds only three
    ''' hidden fields, bound to ItemSlno, DbSerialNo and PersonType, so the row shows no text of its
    ''' own.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control112(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control113())
        parser.AddParsedSubObject(__BuildControl__control114())
        parser.AddParsedSubObject(__BuildControl__control115())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                "))
    End Sub

    ''' <summary>
    ''' This footer only closes the table. Unlike the entry repeater's footer, it has no entry row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control116(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </table>" & vbCrLf & "                                "))
    End Sub

    ''' <summary>
    ''' Same wiring as RptrDietEntryTable: the field is assigned first, then header control110, item
    ''' control112 and footer control116 are set.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRptrExtraItemTable() As Repeater
        Dim ctl As New Repeater()
        RptrExtraItemTable = ctl
        ctl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control110))
        ctl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control112))
        ctl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control116))
        ctl.ID = "RptrExtraItemTable"
        Return ctl
    End Function

    ''' <summary>
    ''' Unlike div_DietEntryList, this div gets no style, so it neither scrolls nor keeps a minimum
    ''' height.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldiv_extraItemTable() As HtmlGenericControl
        Dim ctl As New HtmlGenericControl("div")
        div_extraItemTable = ctl
        ctl.TemplateControl = Me
        ctl.ID = "div_extraItemTable"
        Dim extraRepeater As Repeater
        Dim parser As IParserAccessor = ctl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        extraRepeater = __BuildControlRptrExtraItemTable()
        parser.AddParsedSubObject(extraRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctl
    End Function

    ''' <summary>
    ''' The three builders differ only in ID and in the column their DataBinding handler reads.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidExtraItemSlno"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control113
        Return ctl
    End Function

    Public Sub __DataBinding__control113(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is read by column name through late binding, so a data item without an ItemSlno
        ' column makes this throw during DataBind. A DBNull value becomes "".
        target.Value = Convert.ToString(container.DataItem("ItemSlno"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidExtraDbSerialNo"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control114
        Return ctl
    End Function

    Public Sub __DataBinding__control114(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Same lookup as ItemSlno: a missing DbSerialNo column throws, and DBNull gives "".
        target.Value = Convert.ToString(container.DataItem("DbSerialNo"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidExtraPersonType"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control115
        Return ctl
    End Function

    Public Sub __DataBinding__control115(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' PersonType is copied unchanged here, unlike the entry rows' display text, which maps
        ' only "P" to Patient.
        target.Value = Convert.ToString(container.DataItem("PersonType"), Globalization.CultureInfo.CurrentCulture)
    End Sub

End Class
End Namespace
