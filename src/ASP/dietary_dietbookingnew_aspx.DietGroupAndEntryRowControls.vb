' Builds the controls of the diet booking page: a scrolling div that holds the RptDietGroup
' repeater, an add icon that opens a browser-side popup, and the parts of one booked-diet row. The
' row parts are twelve hidden fields, a literal that writes the visible cells, a delete button
' with a Billed label beside it, and a few table cells. Each builder creates a control, sets its
' ID and attributes, nests any children through IParserAccessor.AddParsedSubObject and returns it
' to its caller. The DataBinding handlers fill values from the RepeaterItem only when DataBind
' runs, as BindDiets does in the code-behind. On the next postback, PostedDiets reads the hidden
' fields back by ID.
Namespace ASP
Partial Class dietary_dietbookingnew_aspx

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivDietGroup() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __parser As System.Web.UI.IParserAccessor


        ' The div is made before its repeater so the repeater can be parsed in as its child;
        ' overflow-y auto lets a long list scroll inside the bordered box instead of stretching
        ' the page.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' Storing the control in the page field divDietGroup is what lets page code reach this
        ' exact instance by name.
        Me.divDietGroup = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divDietGroup"
        __ctrl.Attributes.Add("class", "LGBorder")
        __ctrl.Attributes.Add("style", "display: block; padding: 2px; overflow-y: auto;")

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.WebControls.Repeater

        ' The whitespace literals on either side of the repeater only keep the markup's line
        ' breaks and indentation in the HTML; dropping them changes layout text, not behaviour.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))

        __ctrl1 = Me.__BuildControlRptDietGroup()

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRptDietGroup() As System.Web.UI.WebControls.Repeater

        Dim __ctrl As System.Web.UI.WebControls.Repeater

        __ctrl = New System.Web.UI.WebControls.Repeater
        ' Only the ID is set here; storing the control in RptDietGroup lets page code give it a
        ' data source and bind it by that field name.
        Me.RptDietGroup = __ctrl
        __ctrl.ID = "RptDietGroup"

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlImage

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlImage

        ' A plain HtmlImage has no server click event, so clicking it never posts back; the
        ' onclick attribute runs the browser function PopupAddDiet with the argument 'Diet'
        ' instead.
        __ctrl = New System.Web.UI.HtmlControls.HtmlImage

        __ctrl.TemplateControl = Me

        __ctrl.ID = "imgAdditem"
        __ctrl.Src = "../Img/add.png"
        __ctrl.Alt = ""
        __ctrl.Attributes.Add("title", "Popup Cart")
        __ctrl.Attributes.Add("class", "NewButton clsaddButton")
        __ctrl.Attributes.Add("style", "padding: 0px; cursor: pointer; width: 24px; height: 24px;")
        __ctrl.Attributes.Add("onclick", "PopupAddDiet('Diet');")

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control67(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        ' Static markup before and after the add icon comes from the page's resource through
        ' TemplateControl.CreateResourceBasedLiteralControl. The two numbers pick the slice of
        ' that resource, so they must stay in step with it.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(109959, 1336, True))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlImage

        __ctrl1 = Me.__BuildControl__control68

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(111295, 362, True))

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control70() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Each of the twelve hidden fields from here through control81 follows one pattern: fixed
        ' ID, value filled by its own DataBinding handler from one column of the item's data.
        ' Their IDs and order must match DietFields in the code-behind, and the column each one
        ' binds must match DietColumns at the same position, because PostedDiets rebuilds a row by
        ' position.
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLItemId"

        ' The value is set only when DataBind reaches this control. On a postback without a
        ' rebind, the value comes back from the posted form instead, which is what PostedDiets
        ' reads before ItemCommand or btSave_Click rebinds the list.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control70)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        ' BindingContainer must be a RepeaterItem; if this field were data-bound outside a
        ' repeater item, the cast would throw InvalidCastException.
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' ItemSlno here matches the CommandArgument given to ImageButton1, so the DeleteRow branch
        ' of RptrDietEntryTable_ItemCommand finds the row by comparing the two.
        control1.Value = System.Convert.ToString(container.DataItem("ItemSlno"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLSerialNo"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control71)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control71(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' btSave_Click keeps this DbSerialNo as posted, except when the value is "NIL": it then
        ' gives the row the largest stored serial plus one. For example, with stored serials 4 and
        ' 7, the first NIL row becomes 8 and the next 9.
        control1.Value = System.Convert.ToString(container.DataItem("DbSerialNo"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLPersonType"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control72)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control72(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' PersonType holds the code; control82 shows "Patient" only when it is "P", and
        ' ItemDataBound offers P and B as the footer's two choices.
        control1.Value = System.Convert.ToString(container.DataItem("PersonType"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control73() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLDietType"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control73)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        control1.Value = System.Convert.ToString(container.DataItem("DietType"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLDietCode"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control74)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control74(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' DietCode and the other columns not written by control82 travel only in hidden fields, so
        ' this field is the only place they survive a postback round trip.
        control1.Value = System.Convert.ToString(container.DataItem("DietCode"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLSupplyTime"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control75)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control75(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        control1.Value = System.Convert.ToString(container.DataItem("SupplyTime"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLSupplyCode"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control76)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        control1.Value = System.Convert.ToString(container.DataItem("SupplyCode"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietLItemCancel"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control77)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' ItemCancel, like the other hidden columns, is copied unchanged into the store row by
        ' btSave_Click.
        control1.Value = System.Convert.ToString(container.DataItem("ItemCancel"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdndietOrder"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control78)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        control1.Value = System.Convert.ToString(container.DataItem("DietOrder"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdnChangetodays"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control79)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' ChangeTodays also drives control82's fifth bound string, so the same "Y" value both
        ' posts back here and decides whether that cell is shown.
        control1.Value = System.Convert.ToString(container.DataItem("ChangeTodays"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdnBilled"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control80)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' DietIfBilled is read by RptrDietEntryTable_ItemDataBound from the data item, not from
        ' this field: "Y" shows lblBilled and hides ImageButton1. Any other value does the
        ' reverse, so exactly one of the two is visible per row.
        control1.Value = System.Convert.ToString(container.DataItem("DietIfBilled"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hdnDietQty"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control81)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Qty is also written as visible text by control82; this copy is the one that posts back.
        control1.Value = System.Convert.ToString(container.DataItem("Qty"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The constructor takes 7 static and 6 data-bound strings, and they render interleaved:
        ' static 0, bound 0, static 1, bound 1 and so on, up to bound 5 and then static 6. Adding
        ' a column means adding one of each and keeping the two counts in step.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(7, 6)

        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "" & vbCrLf & "                                            " & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            ")
        __ctrl.SetStaticString(2, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            ")
        __ctrl.SetStaticString(3, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            ")
        ' Static 4 opens a centered cell for Qty, while statics 1 to 3 each close the previous
        ' cell and open a plain one.
        __ctrl.SetStaticString(4, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class='' style='text-align: center; padding-right: 5px;'>" & vbCrLf & "                                            ")
        ' Static 5 ends inside an open style attribute and static 6 closes it with "'>", so bound
        ' string 5 becomes the whole style of that cell rather than text.
        __ctrl.SetStaticString(5, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class='' style='")
        __ctrl.SetStaticString(6, "'>" & vbCrLf & "                                            ")

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control82)

        Return __ctrl

    End Function

    Public Sub __DataBind__control82(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.DataBoundLiteralControl
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)


        ' The shown number is the repeater position plus one, not ItemSlno. After deleting the
        ' middle of three rows, the remaining ItemSlno values are 1 and 3 but the rows show 1 and
        ' 2; AddRow then gives the new row 4, the largest ItemSlno plus one.
        control1.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        ' IIf evaluates both of its branches, which costs nothing here since both are constants;
        ' "P" gives "Patient" and every other value, such as "B", gives "By-Stander".
        control1.SetDataBoundString(1, System.Convert.ToString(IIf(container.DataItem("PersonType") = "P", "Patient", "By-Stander"), System.Globalization.CultureInfo.CurrentCulture))
        control1.SetDataBoundString(2, System.Convert.ToString(container.DataItem("SupplyTime"), System.Globalization.CultureInfo.CurrentCulture))
        control1.SetDataBoundString(3, System.Convert.ToString(container.DataItem("DietType"), System.Globalization.CultureInfo.CurrentCulture))
        control1.SetDataBoundString(4, System.Convert.ToString(container.DataItem("Qty"), System.Globalization.CultureInfo.CurrentCulture))
        ' With ChangeTodays "Y" the cell is styled display:block;width:10px; any other value
        ' writes display:none, so the cell still renders but is hidden in the browser.
        control1.SetDataBoundString(5, System.Convert.ToString(IIf(container.DataItem("ChangeTodays") = "Y", "display:block;width:10px", "display:none"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As System.Web.UI.WebControls.ImageButton

        Dim __ctrl As System.Web.UI.WebControls.ImageButton

        __ctrl = New System.Web.UI.WebControls.ImageButton

        __ctrl.TemplateControl = Me
        ' The theme skin is applied before the explicit properties, so the ImageUrl, CssClass and
        ' ToolTip set afterwards override whatever the skin sets.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ImageUrl = "../Img/add_today.png"
        __ctrl.Attributes.Add("Style", "padding: 2px; margin-top: 1px;")
        __ctrl.CssClass = "NewButton clsaddButton"
        ' This button sets no CommandName or CommandArgument, so a click on it carries no row key.
        __ctrl.ID = "btnDietChangeAdd"
        __ctrl.ToolTip = "Diet added for today"

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As System.Web.UI.WebControls.ImageButton

        Dim __ctrl As System.Web.UI.WebControls.ImageButton

        __ctrl = New System.Web.UI.WebControls.ImageButton

        ' Skin first, then properties, for the same reason as control83: the values set below take
        ' precedence over the skin.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "ImageButton1"
        __ctrl.Attributes.Add("title", "Clear")
        __ctrl.Attributes.Add("Style", "padding: 3px; margin-top: 1px; cursor: pointer;")
        __ctrl.CssClass = "NewButton clsaddButton"
        __ctrl.ImageUrl = "../Img/Clear.png"
        __ctrl.ToolTip = "Delete Row"
        ' The "DeleteRow" command name is matched by RptrDietEntryTable_ItemCommand. That handler
        ' first rebuilds the list from the posted hidden fields and then removes the row whose
        ' ItemSlno equals this button's CommandArgument; First requires such a row to exist.
        __ctrl.CommandName = "DeleteRow"

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control85)

        Return __ctrl

    End Function

    Public Sub __DataBinding__control85(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim control1 As System.Web.UI.WebControls.ImageButton
        Dim container As System.Web.UI.WebControls.RepeaterItem

        control1 = CType(sender, System.Web.UI.WebControls.ImageButton)
        container = CType(control1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' ItemSlno becomes the command argument at bind time, so the button always names the row
        ' it was bound with, even after other rows are added or removed on the page.
        control1.CommandArgument = System.Convert.ToString(container.DataItem("ItemSlno"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' This cell wraps the delete button; its ID "Editcolhid" is fixed, so any lookup of it by
        ' ID must use that exact string.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.TemplateControl = Me

        __ctrl.Attributes.Add("class", "")
        __ctrl.Attributes.Add("style", "width: 10px")
        __ctrl.ID = "Editcolhid"

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.WebControls.ImageButton

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                           " & vbCrLf & "                                             "))

        ' ImageButton1 is nested here, and RptrDietEntryTable_ItemDataBound hides it for billed
        ' rows, leaving the cell empty but still in the table.
        __ctrl1 = Me.__BuildControl__control85

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' This cell holds only whitespace; its fixed 10px width keeps the row's column count and
        ' layout in line with the other 10px cells.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.TemplateControl = Me

        __ctrl.Attributes.Add("class", "")
        __ctrl.Attributes.Add("style", "width: 10px")
        __ctrl.ID = "Closecolhid"

        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                           " & vbCrLf & "                                        "))

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        Dim __parser As System.Web.UI.IParserAccessor

        ' lblBilled is shown instead of the delete button when the row's DietIfBilled is "Y"; the
        ' visibility is set in ItemDataBound, not here.
        __ctrl = New System.Web.UI.WebControls.Label

        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "lblBilled"
        __ctrl.Attributes.Add("Style", "font-weight: bold; cursor: pointer; border: 1px solid; padding: 3px;")

        __parser = __ctrl

        ' The parsed literal gives the label its fixed content "Billed"; it binds no data, so the
        ' same text appears on every billed row.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Billed"))

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' The hidedietentrycol cell hosts lblBilled, so it sits beside Editcolhid. ItemDataBound
        ' shows lblBilled and ImageButton1 as a pair of opposites: a billed row has the label here
        ' and an empty delete cell, and an unbilled row the reverse.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.TemplateControl = Me

        __ctrl.Attributes.Add("class", "")
        __ctrl.Attributes.Add("style", "width: 10px")
        __ctrl.ID = "hidedietentrycol"

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.WebControls.Label

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))

        __ctrl1 = Me.__BuildControl__control88

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        Return __ctrl

    End Function

End Class
End Namespace
