Option Strict On
Option Explicit On

Namespace ASP
    Partial Public Class dietary_dietbookingnew_aspx

        ''' <summary>
        ''' Builds the hidden field hidipnumber, the fourth field after the cancel box inside
        ''' UpdatePanel1. The page field is assigned first, so the page holds the reference as soon
        ''' as the control exists. TemplateControl then ties the control to this page, and the ID
        ''' fixes the name under which its value is posted back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidipnumber() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidipnumber = ctl
            ctl.TemplateControl = Me
            ' HtmlInputHidden already renders as type hidden. Setting the attribute again keeps
            ' the tag's type as the markup wrote it.
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID is the key for server lookups and for the posted form field. Script or code
            ' that finds the field by this string breaks if it is renamed.
            ctl.ID = "hidipnumber"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hidCartFinalStr. It sits inside the panel after three plain
        ''' hidden inputs written as literal markup, so unlike those three it is a server control
        ''' whose value the code-behind can read and set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidCartFinalStr() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidCartFinalStr = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hidCartFinalStr"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnMaximized. It is placed in the form outside UpdatePanel1, so
        ''' async postbacks from the panel do not re-render it and its client-side value survives
        ''' them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMaximized() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnMaximized = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnMaximized"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnstopped. Like hdnMaximized, it sits in the form outside
        ''' UpdatePanel1, so it keeps its browser-side value across partial postbacks. Only a full
        ''' postback re-renders it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnstopped() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnstopped = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnstopped"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnBystanderDietNPO. It is added to the form just before
        ''' UpdatePanel1, outside the panel, so a partial refresh of the panel leaves its value
        ''' untouched.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnBystanderDietNPO() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnBystanderDietNPO = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnBystanderDietNPO"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnPatNo. It shares a table cell with divLbl_pId and follows it
        ''' in the first row of the patient header, so the shown value and the stored value render
        ''' together.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatNo() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnPatNo = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnPatNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnInpatNo. It shares a table cell with divLbl_IpNo and follows
        ''' it, in the same way hdnPatNo follows divLbl_pId.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnInpatNo() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnInpatNo = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnInpatNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds hdnPageState, the first of sixteen hidden fields that sit together between two
        ''' table rows of the header inside UpdatePanel1. Since they are inside the panel, every
        ''' async postback that refreshes the panel renders them again from their server-side
        ''' values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPageState() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnPageState = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnPageState"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field AccordionState. It is the second in the run of hidden fields and
        ''' is placed right after hdnPageState.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlAccordionState() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.AccordionState = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "AccordionState"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnipno, third in the run of hidden fields. The run is rebuilt
        ''' and re-rendered with the rest of the panel content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnipno() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnipno = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnipno"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnptno, fourth in the run, right after hdnipno.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnptno() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnptno = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnptno"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdntxtfrom. It is placed directly before hdntxtto in the run of
        ''' hidden fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdntxtfrom() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdntxtfrom = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdntxtfrom"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdntxtto. It directly follows hdntxtfrom in the run of hidden
        ''' fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdntxtto() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdntxtto = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdntxtto"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnloadfrom. It sits between hdntxtto and hdnslnoitem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnloadfrom() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnloadfrom = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnloadfrom"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnslnoitem. It is placed ahead of hdnEditSlNo and
        ''' hdnslnoextraitem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnslnoitem() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnslnoitem = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnslnoitem"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnEditSlNo. It sits between hdnslnoitem and hdnslnoextraitem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnEditSlNo() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnEditSlNo = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnEditSlNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnslnoextraitem, the last of the serial-number fields in the
        ''' run before hdnchargeable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnslnoextraitem() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnslnoextraitem = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnslnoextraitem"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnchargeable. It is placed in the run directly ahead of
        ''' hdncheck.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnchargeable() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnchargeable = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnchargeable"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdncheck, between hdnchargeable and hdndietgroup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdncheck() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdncheck = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdncheck"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdndietgroup, between hdncheck and hdneditmode.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdndietgroup() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdndietgroup = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdndietgroup"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdneditmode, between hdndietgroup and hdnAllExtraFood.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdneditmode() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdneditmode = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdneditmode"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnAllExtraFood, second to last in the run of hidden fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnAllExtraFood() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnAllExtraFood = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnAllExtraFood"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnModifyChargeable. It is the last of the sixteen, and the
        ''' markup after it closes the row and opens the Nursing Station row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnModifyChargeable() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnModifyChargeable = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnModifyChargeable"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnCancelActionFor. It is the first child of
        ''' divCancelDietMsgBox, a box whose markup starts with display none, so the field lives
        ''' inside a dialog that begins hidden.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnCancelActionFor() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnCancelActionFor = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hdnCancelActionFor"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hiddietslno. It comes first among four hidden fields placed
        ''' after the cancel box, followed by hiddietchange, hiddbddate and hidipnumber.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddietslno() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hiddietslno = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hiddietslno"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hiddietchange, second of the four fields after the cancel box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddietchange() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hiddietchange = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hiddietchange"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden field hiddbddate, third of the four fields after the cancel box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddbddate() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hiddbddate = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hiddbddate"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_pId, the first value cell in the patient header table. Page code
        ''' can reach it through the divLbl_pId field, while the surrounding td tags are plain
        ''' literal text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_pId() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_pId = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_pId"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_PatientName. It fills the cell after the literal "Patient Name"
        ''' caption cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_PatientName() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_PatientName = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_PatientName"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_DocName. It fills the cell after the literal "Doctor" caption and
        ''' is followed by a markup block that starts the next header section.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_DocName() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_DocName = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_DocName"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_IpNo. It shares its cell with hdnInpatNo, which follows it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_IpNo() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_IpNo = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_IpNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_AdmitDate. It fills the cell after the literal "Admission Date"
        ''' caption.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_AdmitDate() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_AdmitDate = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_AdmitDate"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div div_AdmitReason. It fills the last cell of its row, after the literal
        ''' "Reason" caption.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_AdmitReason() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.div_AdmitReason = ctl
            ctl.TemplateControl = Me
            ctl.ID = "div_AdmitReason"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_NursingStation. It fills the first value cell of the row opened
        ''' after the run of hidden fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_NursingStation() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_NursingStation = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_NursingStation"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div Div_Room. It fills the cell after the literal "Room" caption.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Room() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.Div_Room = ctl
            ctl.TemplateControl = Me
            ctl.ID = "Div_Room"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div divLbl_BedNo. It fills the last cell of the header table, and the markup
        ''' after it closes the table and its container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLbl_BedNo() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divLbl_BedNo = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divLbl_BedNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div DivRightCloseButton. It sits in the form outside UpdatePanel1, just
        ''' before the DIET BOOKING title, so partial postbacks never replace it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivRightCloseButton() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.DivRightCloseButton = ctl
            ctl.TemplateControl = Me
            ctl.ID = "DivRightCloseButton"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the div headerGroup. It is the first child placed inside the literal divmainGroup
        ''' container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlheaderGroup() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.headerGroup = ctl
            ctl.TemplateControl = Me
            ctl.ID = "headerGroup"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds a ul element, not a div, for ulBascket. The tag name passed to HtmlGenericControl
        ''' decides the rendered element, so changing the string changes the HTML tag.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlulBascket() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("ul")
            Me.ulBascket = ctl
            ctl.TemplateControl = Me
            ctl.ID = "ulBascket"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the image imgMinQty. No source is set here, and it is separated from imgPlusQty
        ''' by a static markup block.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlimgMinQty() As HtmlImage
            Dim ctl As HtmlImage = New HtmlImage()
            Me.imgMinQty = ctl
            ctl.TemplateControl = Me
            ctl.ID = "imgMinQty"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the image imgPlusQty. It is followed by a static markup block and then ulBascket.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlimgPlusQty() As HtmlImage
            Dim ctl As HtmlImage = New HtmlImage()
            Me.imgPlusQty = ctl
            ctl.TemplateControl = Me
            ctl.ID = "imgPlusQty"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the repeater RptrDietHistoryList. Only its ID is set here and it gets no
        ''' TemplateControl. It sits inside div_DietHistory, whose markup starts with display none.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptrDietHistoryList() As Repeater
            Dim ctl As Repeater = New Repeater()
            Me.RptrDietHistoryList = ctl
            ctl.ID = "RptrDietHistoryList"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the repeater Repeater1 with only an ID. It is placed inside the literal
        ''' divDailyDietList container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRepeater1() As Repeater
            Dim ctl As Repeater = New Repeater()
            Me.Repeater1 = ctl
            ctl.ID = "Repeater1"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the text input txtIpNo. It is the first child of divSearch and a sibling of
        ''' btnSearch.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtIpNo() As HtmlInputText
            Dim ctl As HtmlInputText = New HtmlInputText()
            Me.txtIpNo = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "text")
            ctl.ID = "txtIpNo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the Button btnSearch. The ID must stay "btnSearch", because the async trigger for
        ''' UpdatePanel1 names the control by this exact string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As Button
            Dim ctl As Button = New Button()
            Me.btnSearch = ctl
            ctl.TemplateControl = Me
            ' The theme skin is applied before ID and Text are set. Anything assigned here
            ' afterwards overrides what the skin supplies.
            ctl.ApplyStyleSheetSkin(Me)
            ctl.ID = "btnSearch"
            ctl.Text = "Search"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds divSearch and gives it two children in a fixed order: txtIpNo, then btnSearch.
        ''' Each child builder also assigns its page field. Children are attached through
        ''' IParserAccessor, the same path the parser uses for nested markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivSearch() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divSearch = ctl
            ctl.TemplateControl = Me
            ctl.ID = "divSearch"
            Dim parser As IParserAccessor = ctl
            parser.AddParsedSubObject(Me.__BuildControltxtIpNo())
            parser.AddParsedSubObject(Me.__BuildControlbtnSearch())
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the checkbox chk_Npo. It is the first child of div_EntryBlock, ahead of
        ''' Sel_DietSetting.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlchk_Npo() As HtmlInputCheckBox
            Dim ctl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Me.chk_Npo = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctl.ID = "chk_Npo"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the drop-down Sel_DietSetting with two fixed items. Index 0 is the empty string
        ''' and index 1 is "CD". When nothing is chosen, a single-select HtmlSelect reports index 0,
        ''' so a fresh page shows the blank entry.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSel_DietSetting() As HtmlSelect
            Dim ctl As HtmlSelect = New HtmlSelect()
            Me.Sel_DietSetting = ctl
            ctl.TemplateControl = Me
            ctl.ID = "Sel_DietSetting"
            ctl.Items.Add(New ListItem(""))
            ctl.Items.Add(New ListItem("CD"))
            Return ctl
        End Function

        ''' <summary>
        ''' Builds div_EntryBlock with chk_Npo followed by Sel_DietSetting. It sits between the
        ''' patient header and the literal divmainGroup container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_EntryBlock() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.div_EntryBlock = ctl
            ctl.TemplateControl = Me
            ctl.ID = "div_EntryBlock"
            Dim parser As IParserAccessor = ctl
            parser.AddParsedSubObject(Me.__BuildControlchk_Npo())
            parser.AddParsedSubObject(Me.__BuildControlSel_DietSetting())
            Return ctl
        End Function

        ''' <summary>
        ''' Template method for divLoadMessage. It receives the container and adds nothing, so the
        ''' progress indicator gets no content from this tree.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            ' divLoadMessage's progress template, which is empty.
        End Sub

        ''' <summary>
        ''' Builds the UpdateProgress divLoadMessage. Its ProgressTemplate wraps the empty template
        ''' method, so the template is only run when the control instantiates it. It is added to the
        ''' form ahead of ScriptManager1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctl As UpdateProgress = New UpdateProgress()
            Me.divLoadMessage = ctl
            ctl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ctl.ID = "divLoadMessage"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds ScriptManager1. It is added to the form before UpdatePanel1, because the panel
        ''' needs a ScriptManager already present on the page when it initializes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = ctl
            ctl.ID = "ScriptManager1"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the head element. It is not stored in a page field and gets no ID, so page code
        ''' reaches it only through the page's Header property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim ctl As HtmlHead = New HtmlHead("head")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds lblEdituser as an HTML label with an empty class and inline float-left styling.
        ''' Its only child is a whitespace literal, so setting its text from code replaces that
        ''' child.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblEdituser() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("label")
            Me.lblEdituser = ctl
            ctl.TemplateControl = Me
            ctl.ID = "lblEdituser"
            CType(ctl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctl, IAttributeAccessor).SetAttribute("style", "color: black; float: left")
            Dim parser As IParserAccessor = ctl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctl
        End Function

        ''' <summary>
        ''' Builds lblNSuser, the label that follows lblEdituser. It has the same empty class and
        ''' float, plus a 1% left margin that spaces the two labels apart.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblNSuser() As HtmlGenericControl
            Dim ctl As HtmlGenericControl = New HtmlGenericControl("label")
            Me.lblNSuser = ctl
            ctl.TemplateControl = Me
            ctl.ID = "lblNSuser"
            CType(ctl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctl, IAttributeAccessor).SetAttribute("style", "margin-left: 1%; color: black; float: left")
            Dim parser As IParserAccessor = ctl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the client-side Back button. Its onclick calls DisplayNewEntryView, and it starts
        ''' with display none, so script must reveal it. It has no server event wired here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlGoBack() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.GoBack = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "GoBack"
            ctl.Value = "Back"
            CType(ctl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctl, IAttributeAccessor).SetAttribute("onclick", "DisplayNewEntryView()")
            CType(ctl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px; display: none;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the View Previous button. Its onclick calls DisplayPreviousEntryView and it
        ''' starts visible, the opposite of GoBack's starting state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlViewButton() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.ViewButton = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "ViewButton"
            ctl.Value = "View Previous"
            CType(ctl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctl, IAttributeAccessor).SetAttribute("onclick", "DisplayPreviousEntryView()")
            CType(ctl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the Save button btSave. The skin is applied before ID, Text and attributes, so
        ''' those explicit settings win over the skin.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim ctl As Button = New Button()
            Me.btSave = ctl
            ctl.TemplateControl = Me
            ctl.ApplyStyleSheetSkin(Me)
            ctl.ID = "btSave"
            ctl.Text = "Save [Alt+S]"
            CType(ctl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 30px; width: 100px; top: 0px; left: 0px;")
            ' With UseSubmitBehavior off, the button renders as type button and posts back through
            ' the ASP.NET postback script instead of submitting the form natively.
            ctl.UseSubmitBehavior = False
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the Close button. The accesskey O matches the "[Alt+O]" shown in its value. Both
        ''' Name and ID are "CloseButton".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCloseButton() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.CloseButton = ctl
            ctl.TemplateControl = Me
            ctl.Name = "CloseButton"
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctl.ID = "CloseButton"
            CType(ctl, IAttributeAccessor).SetAttribute("accesskey", "O")
            ctl.Value = "Close [Alt+O] "
            CType(ctl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px; margin-right: 10px")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds stopDietList, a button styled display none. It has no visible role in the layout
        ''' and is kept in the page for script to use.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlstopDietList() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.stopDietList = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "stopDietList"
            CType(ctl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden-styled button btnSortSupplyTimeEntry. It sits among other display-none
        ''' buttons in the button bar.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSortSupplyTimeEntry() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.btnSortSupplyTimeEntry = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "btnSortSupplyTimeEntry"
            CType(ctl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden-styled button btnSoutSupplyTimeExtra. The ID is used exactly as
        ''' spelled, so any lookup must use this string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSoutSupplyTimeExtra() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.btnSoutSupplyTimeExtra = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "btnSoutSupplyTimeExtra"
            CType(ctl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the hidden-styled button btnCartToRptr. It is the last control before the button
        ''' bar's container div closes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCartToRptr() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.btnCartToRptr = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "btnCartToRptr"
            CType(ctl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctl
        End Function

        ''' <summary>
        ''' Builds btnloaddiet, placed after the button bar closes and styled display none. The ID
        ''' must stay "btnloaddiet", because UpdatePanel1 has an async trigger on its ServerClick
        ''' event under this name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnloaddiet() As HtmlInputButton
            Dim ctl As HtmlInputButton = New HtmlInputButton()
            Me.btnloaddiet = ctl
            ctl.TemplateControl = Me
            CType(ctl, IAttributeAccessor).SetAttribute("type", "button")
            ctl.ID = "btnloaddiet"
            CType(ctl, IAttributeAccessor).SetAttribute("style", "display: none")
            Return ctl
        End Function

        ''' <summary>
        ''' Content template of UpdatePanel1. It runs when the panel instantiates its template, not
        ''' when the panel is built, so the page fields assigned inside it stay unset until then.
        ''' The order of the calls is the rendered order: literal fragments open and close table
        ''' cells around each server control, so moving one call splits or breaks the table markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim ctlDivSearch As HtmlGenericControl
            Dim ctlHdnPageState, ctlAccordionState, ctlHdnipno, ctlHdnptno, ctlHdntxtfrom, ctlHdntxtto, ctlHdnloadfrom, ctlHdnslnoitem, ctlHdnEditSlNo, ctlHdnslnoextraitem As HtmlInputHidden
            Dim ctlDivLblPId As HtmlGenericControl
            Dim ctlHdnchargeable, ctlHdncheck, ctlHdndietgroup, ctlHdneditmode, ctlHdnAllExtraFood, ctlHdnModifyChargeable As HtmlInputHidden
            Dim ctlDivLblNursingStation, ctlDivRoom, ctlDivLblBedNo, ctlDivEntryBlock As HtmlGenericControl
            Dim ctlHdnPatNo As HtmlInputHidden
            Dim ctlHeaderGroup, ctlDivDietGroup, ctlDivDietEntryList, ctlDivExtraItemTable As HtmlGenericControl
            Dim ctlRptrDietHistoryList, ctlRepeater1 As Repeater
            Dim ctlImgMinQty, ctlImgPlusQty As HtmlImage
            Dim ctlUlBascket As HtmlGenericControl
            Dim ctlHdnCancelActionFor As HtmlInputHidden
            Dim ctlDivLblPatientName As HtmlGenericControl
            Dim ctlHiddietslno, ctlHiddietchange, ctlHiddbddate, ctlHidipnumber, ctlHidCartFinalStr As HtmlInputHidden
            Dim ctlLblEdituser, ctlLblNSuser As HtmlGenericControl
            Dim ctlGoBack, ctlViewButton As HtmlInputButton
            Dim ctlBtSave As Button
            Dim ctlDivLblDocName As HtmlGenericControl
            Dim ctlCloseButton, ctlStopDietList, ctlBtnSortSupplyTimeEntry, ctlBtnSoutSupplyTimeExtra, ctlBtnCartToRptr, ctlBtnloaddiet As HtmlInputButton
            Dim ctlDivLblIpNo As HtmlGenericControl
            Dim ctlHdnInpatNo As HtmlInputHidden
            Dim ctlDivLblAdmitDate, ctlDivAdmitReason As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            ' Long static markup blocks come from the page's resource. Each call names a start and
            ' a length, and each start equals the previous start plus its length (115489 + 472 =
            ' 115961), so the blocks lie back to back in page order.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(115489, 472, True))
            ctlDivSearch = Me.__BuildControldivSearch()
            parser.AddParsedSubObject(ctlDivSearch)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(115961, 261, True))
            ctlDivLblPId = Me.__BuildControldivLbl_pId()
            parser.AddParsedSubObject(ctlDivLblPId)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnPatNo = Me.__BuildControlhdnPatNo()
            parser.AddParsedSubObject(ctlHdnPatNo)
            ' Closes the cell holding divLbl_pId and hdnPatNo, writes the "Patient Name" caption
            ' cell, and opens the cell that divLbl_PatientName fills.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Patient Name" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivLblPatientName = Me.__BuildControldivLbl_PatientName()
            parser.AddParsedSubObject(ctlDivLblPatientName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Doctor" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivLblDocName = Me.__BuildControldivLbl_DocName()
            parser.AddParsedSubObject(ctlDivLblDocName)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(116222, 265, True))
            ctlDivLblIpNo = Me.__BuildControldivLbl_IpNo()
            parser.AddParsedSubObject(ctlDivLblIpNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnInpatNo = Me.__BuildControlhdnInpatNo()
            parser.AddParsedSubObject(ctlHdnInpatNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Admission Date" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivLblAdmitDate = Me.__BuildControldivLbl_AdmitDate()
            parser.AddParsedSubObject(ctlDivLblAdmitDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Reason" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivAdmitReason = Me.__BuildControldiv_AdmitReason()
            parser.AddParsedSubObject(ctlDivAdmitReason)
            ' Ends the first header row and opens a new row. The sixteen hidden fields that follow
            ' are placed in this row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                "))
            ctlHdnPageState = Me.__BuildControlhdnPageState()
            parser.AddParsedSubObject(ctlHdnPageState)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlAccordionState = Me.__BuildControlAccordionState()
            parser.AddParsedSubObject(ctlAccordionState)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnipno = Me.__BuildControlhdnipno()
            parser.AddParsedSubObject(ctlHdnipno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnptno = Me.__BuildControlhdnptno()
            parser.AddParsedSubObject(ctlHdnptno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdntxtfrom = Me.__BuildControlhdntxtfrom()
            parser.AddParsedSubObject(ctlHdntxtfrom)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdntxtto = Me.__BuildControlhdntxtto()
            parser.AddParsedSubObject(ctlHdntxtto)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnloadfrom = Me.__BuildControlhdnloadfrom()
            parser.AddParsedSubObject(ctlHdnloadfrom)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnslnoitem = Me.__BuildControlhdnslnoitem()
            parser.AddParsedSubObject(ctlHdnslnoitem)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnEditSlNo = Me.__BuildControlhdnEditSlNo()
            parser.AddParsedSubObject(ctlHdnEditSlNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnslnoextraitem = Me.__BuildControlhdnslnoextraitem()
            parser.AddParsedSubObject(ctlHdnslnoextraitem)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnchargeable = Me.__BuildControlhdnchargeable()
            parser.AddParsedSubObject(ctlHdnchargeable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdncheck = Me.__BuildControlhdncheck()
            parser.AddParsedSubObject(ctlHdncheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdndietgroup = Me.__BuildControlhdndietgroup()
            parser.AddParsedSubObject(ctlHdndietgroup)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdneditmode = Me.__BuildControlhdneditmode()
            parser.AddParsedSubObject(ctlHdneditmode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnAllExtraFood = Me.__BuildControlhdnAllExtraFood()
            parser.AddParsedSubObject(ctlHdnAllExtraFood)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnModifyChargeable = Me.__BuildControlhdnModifyChargeable()
            parser.AddParsedSubObject(ctlHdnModifyChargeable)
            ' Ends the hidden-field row and writes the "Nursing Station" caption cell. Its value
            ' cell opens next for divLbl_NursingStation.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>Nursing Station" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivLblNursingStation = Me.__BuildControldivLbl_NursingStation()
            parser.AddParsedSubObject(ctlDivLblNursingStation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Room" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivRoom = Me.__BuildControlDiv_Room()
            parser.AddParsedSubObject(ctlDivRoom)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Bed" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            ctlDivLblBedNo = Me.__BuildControldivLbl_BedNo()
            parser.AddParsedSubObject(ctlDivLblBedNo)
            ' Closes the header table, adds a Clear div to end floats, and closes the header
            ' container before div_EntryBlock.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                        <div class=""Clear"">" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & "                    "))
            ctlDivEntryBlock = Me.__BuildControldiv_EntryBlock()
            parser.AddParsedSubObject(ctlDivEntryBlock)
            ' Opens the literal divmainGroup container. It holds headerGroup, the diet group and
            ' entry list blocks, and the extra item table.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""Clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                    <div id=""divmainGroup"">" & vbCrLf & "                        "))
            ctlHeaderGroup = Me.__BuildControlheaderGroup()
            parser.AddParsedSubObject(ctlHeaderGroup)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlDivDietGroup = Me.__BuildControldivDietGroup()
            parser.AddParsedSubObject(ctlDivDietGroup)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(116487, 583, True))
            ctlDivDietEntryList = Me.__BuildControldiv_DietEntryList()
            parser.AddParsedSubObject(ctlDivDietEntryList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlDivExtraItemTable = Me.__BuildControldiv_extraItemTable()
            parser.AddParsedSubObject(ctlDivExtraItemTable)
            ' Closes divmainGroup and opens div_DietHistory, which starts with display none.
            ' RptrDietHistoryList renders only inside that hidden block until script shows it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    <div id=""div_DietHistory"" class=""LGBorder"" style=""display: none; width: 100%; box-sizing: border-box;"">" & vbCrLf & "                        "))
            ctlRptrDietHistoryList = Me.__BuildControlRptrDietHistoryList()
            parser.AddParsedSubObject(ctlRptrDietHistoryList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    <div id=""divDailyDietList"">" & vbCrLf & "                        "))
            ctlRepeater1 = Me.__BuildControlRepeater1()
            parser.AddParsedSubObject(ctlRepeater1)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(117070, 2889, True))
            ctlImgMinQty = Me.__BuildControlimgMinQty()
            parser.AddParsedSubObject(ctlImgMinQty)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(119959, 354, True))
            ctlImgPlusQty = Me.__BuildControlimgPlusQty()
            parser.AddParsedSubObject(ctlImgPlusQty)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(120313, 683, True))
            ctlUlBascket = Me.__BuildControlulBascket()
            parser.AddParsedSubObject(ctlUlBascket)
            ' Closes the basket containers and opens divCancelDietMsgBox with display none.
            ' Everything up to the next resource block belongs to that hidden dialog.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    <div style='display: none;' class=""divCancelDietMsgBox"" id=""divCancelDietMsgBox"">" & vbCrLf & "                        "))
            ctlHdnCancelActionFor = Me.__BuildControlhdnCancelActionFor()
            parser.AddParsedSubObject(ctlHdnCancelActionFor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(120996, 1074, True))
            ctlHiddietslno = Me.__BuildControlhiddietslno()
            parser.AddParsedSubObject(ctlHiddietslno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlHiddietchange = Me.__BuildControlhiddietchange()
            parser.AddParsedSubObject(ctlHiddietchange)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlHiddbddate = Me.__BuildControlhiddbddate()
            parser.AddParsedSubObject(ctlHiddbddate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlHidipnumber = Me.__BuildControlhidipnumber()
            parser.AddParsedSubObject(ctlHidipnumber)
            ' These three inputs are plain markup, not server controls, and carry no name
            ' attribute. They are therefore not posted back, and only client-side script can read
            ' them.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <input type=""hidden"" id=""hidcartSupply""  />" & vbCrLf & "                    <input type=""hidden"" id=""hidcartDiet""  />" & vbCrLf & "                     <input type=""hidden"" id=""hidcartScreen""  />" & vbCrLf & "                    "))
            ctlHidCartFinalStr = Me.__BuildControlhidCartFinalStr()
            parser.AddParsedSubObject(ctlHidCartFinalStr)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(122070, 2394, True))
            ctlLblEdituser = Me.__BuildControllblEdituser()
            parser.AddParsedSubObject(ctlLblEdituser)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            ctlLblNSuser = Me.__BuildControllblNSuser()
            parser.AddParsedSubObject(ctlLblNSuser)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(124464, 597, True))
            ctlGoBack = Me.__BuildControlGoBack()
            parser.AddParsedSubObject(ctlGoBack)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlViewButton = Me.__BuildControlViewButton()
            parser.AddParsedSubObject(ctlViewButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtSave = Me.__BuildControlbtSave()
            parser.AddParsedSubObject(ctlBtSave)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlCloseButton = Me.__BuildControlCloseButton()
            parser.AddParsedSubObject(ctlCloseButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlStopDietList = Me.__BuildControlstopDietList()
            parser.AddParsedSubObject(ctlStopDietList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnSortSupplyTimeEntry = Me.__BuildControlbtnSortSupplyTimeEntry()
            parser.AddParsedSubObject(ctlBtnSortSupplyTimeEntry)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnSoutSupplyTimeExtra = Me.__BuildControlbtnSoutSupplyTimeExtra()
            parser.AddParsedSubObject(ctlBtnSoutSupplyTimeExtra)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnCartToRptr = Me.__BuildControlbtnCartToRptr()
            parser.AddParsedSubObject(ctlBtnCartToRptr)
            ' Closes the button bar container. btnloaddiet is placed after it, outside the bar.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    "))
            ctlBtnloaddiet = Me.__BuildControlbtnloaddiet()
            parser.AddParsedSubObject(ctlBtnloaddiet)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        ''' <summary>
        ''' Builds the trigger for btnSearch. ControlID is matched by ID at run time, and the event
        ''' name must be the Button's Click event.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control182() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnSearch"
            trigger.EventName = "Click"
            Return trigger
        End Function

        ''' <summary>
        ''' Builds the trigger for btnloaddiet. An HtmlInputButton raises ServerClick rather than
        ''' Click, so the event name must match that exactly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control183() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnloaddiet"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        ''' <summary>
        ''' Adds the two async triggers to the panel's collection in order: btnSearch first, then
        ''' btnloaddiet.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control181(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control182()
            __ctrl.Add(searchTrigger)
            Dim loadDietTrigger As AsyncPostBackTrigger = Me.__BuildControl__control183()
            __ctrl.Add(loadDietTrigger)
        End Sub

        ''' <summary>
        ''' Builds UpdatePanel1. Its content template is wrapped so the panel builds its children
        ''' itself. Triggers are added after the ID is set, and each async postback from btnSearch
        ''' or btnloaddiet re-renders the panel content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = ctl
            ctl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctl.ID = "UpdatePanel1"
            ' The inline style goes on the element the panel renders, letting it fill its parent.
            CType(ctl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%")
            Me.__BuildControl__control181(ctl.Triggers)
            Return ctl
        End Function

        ''' <summary>
        ''' Builds hidSlidePanelSatus with a starting value of "0". The first render writes value 0,
        ''' a full postback loads the posted value in its place, and because it is outside
        ''' UpdatePanel1, partial postbacks neither reset nor refresh it. It gets no
        ''' TemplateControl.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidSlidePanelSatus() As HtmlInputHidden
            Dim ctl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidSlidePanelSatus = ctl
            CType(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctl.ID = "hidSlidePanelSatus"
            ctl.Value = "0"
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the form DietBooking and fills it in rendered order. Outside the panel, only
        ''' divLoadMessage, ScriptManager1, three hidden fields, DivRightCloseButton and
        ''' hidSlidePanelSatus are server controls; all other children are literals apart from
        ''' UpdatePanel1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDietBooking() As HtmlForm
            Dim ctl As HtmlForm = New HtmlForm()
            Me.DietBooking = ctl
            ctl.ID = "DietBooking"
            Dim ctlDivLoadMessage As UpdateProgress
            Dim ctlHdnMaximized, ctlHdnstopped As HtmlInputHidden
            Dim ctlScriptManager1 As ScriptManager
            Dim ctlDivRightCloseButton As HtmlGenericControl
            Dim ctlHdnBystanderDietNPO As HtmlInputHidden
            Dim ctlUpdatePanel1 As UpdatePanel
            Dim ctlHidSlidePanelSatus As HtmlInputHidden
            Dim parser As IParserAccessor = ctl
            ' Opens the SummaryDiv container, a plain div, that wraps everything up to the
            ' confirmation box.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%; height: 500px; box-sizing: border-box; padding: 1px; margin-top: 30px;"">" & vbCrLf & "            "))
            ctlDivLoadMessage = Me.__BuildControldivLoadMessage()
            parser.AddParsedSubObject(ctlDivLoadMessage)
            ' divMessage and divErrorMessage are plain markup, so only client script fills them.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none;"">" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""divErrorMessage"">" & vbCrLf & "            </div>" & vbCrLf & "            "))
            ctlHdnMaximized = Me.__BuildControlhdnMaximized()
            parser.AddParsedSubObject(ctlHdnMaximized)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            ctlHdnstopped = Me.__BuildControlhdnstopped()
            parser.AddParsedSubObject(ctlHdnstopped)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            ctlScriptManager1 = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(ctlScriptManager1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <input type=""hidden"" id=""hdnPageType"" />" & vbCrLf & "            "))
            ctlDivRightCloseButton = Me.__BuildControlDivRightCloseButton()
            parser.AddParsedSubObject(ctlDivRightCloseButton)
            ' The title and the divOverlaymsg overlay are static markup. The overlay starts with
            ' display none.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""TitleDisplay"">" & vbCrLf & "                DIET BOOKING" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""divOverlaymsg"" class=""ui-widget-overlay ui-front"" style=""display: none;""></div>" & vbCrLf & "            "))
            ctlHdnBystanderDietNPO = Me.__BuildControlhdnBystanderDietNPO()
            parser.AddParsedSubObject(ctlHdnBystanderDietNPO)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            ctlUpdatePanel1 = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(ctlUpdatePanel1)
            ' Adds the divconfirmation box, which starts hidden, and closes SummaryDiv.
            ' hidSlidePanelSatus then follows directly inside the form.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divconfirmation"" title=""Confirmation"" style=""width: 20%; text-align: center; padding-top: 6%; padding-bottom: 2%; font-size: 12px; font-weight: bold; margin-top: 9px; display: none;"">" & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "        "))
            ctlHidSlidePanelSatus = Me.__BuildControlhidSlidePanelSatus()
            parser.AddParsedSubObject(ctlHidSlidePanelSatus)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctl
        End Function

        ''' <summary>
        ''' Builds the whole page tree in order: doctype and html opening, head, body, the form,
        ''' then the closing tags.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As dietary_dietbookingnew_aspx)
            ' Culture is set up before any control is built, so everything created after it,
            ' including the literals, sees the page's culture.
            Me.InitializeCulture()
            Dim ctlHead As HtmlHead
            Dim ctlForm As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            ctlHead = Me.__BuildControl__control2()
            ' The head is added before the body literal, so it renders inside the html element
            ' ahead of body.
            parser.AddParsedSubObject(ctlHead)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            ' The form and all its nested controls, including the panel template wrapper, are
            ' built here. The panel's content itself is built only when its template is
            ' instantiated.
            ctlForm = Me.__BuildControlDietBooking()
            parser.AddParsedSubObject(ctlForm)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub
    End Class
End Namespace
