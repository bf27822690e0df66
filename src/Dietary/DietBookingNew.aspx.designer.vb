''' <summary>
''' The controls of Dietary/DietBookingNew.aspx that the compiled page assigns to fields.
''' </summary>
Partial Public Class Dietary_DietBookingNew

    Protected WithEvents hidipnumber As HtmlInputHidden
    Protected WithEvents hidCartFinalStr As HtmlInputHidden
    Protected WithEvents hdnMaximized As HtmlInputHidden
    Protected WithEvents hdnstopped As HtmlInputHidden
    Protected WithEvents hdnBystanderDietNPO As HtmlInputHidden
    Protected WithEvents hdnPatNo As HtmlInputHidden
    Protected WithEvents hdnInpatNo As HtmlInputHidden
    Protected WithEvents hdnPageState As HtmlInputHidden
    Protected WithEvents AccordionState As HtmlInputHidden
    Protected WithEvents hdnipno As HtmlInputHidden
    Protected WithEvents hdnptno As HtmlInputHidden
    Protected WithEvents hdntxtfrom As HtmlInputHidden
    Protected WithEvents hdntxtto As HtmlInputHidden
    Protected WithEvents hdnloadfrom As HtmlInputHidden
    Protected WithEvents hdnslnoitem As HtmlInputHidden
    Protected WithEvents hdnEditSlNo As HtmlInputHidden
    Protected WithEvents hdnslnoextraitem As HtmlInputHidden
    Protected WithEvents hdnchargeable As HtmlInputHidden
    Protected WithEvents hdncheck As HtmlInputHidden
    Protected WithEvents hdndietgroup As HtmlInputHidden
    Protected WithEvents hdneditmode As HtmlInputHidden
    Protected WithEvents hdnAllExtraFood As HtmlInputHidden
    Protected WithEvents hdnModifyChargeable As HtmlInputHidden
    Protected WithEvents hdnCancelActionFor As HtmlInputHidden
    Protected WithEvents hiddietslno As HtmlInputHidden
    Protected WithEvents hiddietchange As HtmlInputHidden
    Protected WithEvents hiddbddate As HtmlInputHidden
    Protected WithEvents divLbl_pId As HtmlGenericControl
    Protected WithEvents divLbl_PatientName As HtmlGenericControl
    Protected WithEvents divLbl_DocName As HtmlGenericControl
    Protected WithEvents divLbl_IpNo As HtmlGenericControl
    Protected WithEvents divLbl_AdmitDate As HtmlGenericControl
    Protected WithEvents div_AdmitReason As HtmlGenericControl
    Protected WithEvents divLbl_NursingStation As HtmlGenericControl
    Protected WithEvents Div_Room As HtmlGenericControl
    Protected WithEvents divLbl_BedNo As HtmlGenericControl
    Protected WithEvents DivRightCloseButton As HtmlGenericControl
    Protected WithEvents headerGroup As HtmlGenericControl
    Protected WithEvents ulBascket As HtmlGenericControl
    Protected WithEvents imgMinQty As HtmlImage
    Protected WithEvents imgPlusQty As HtmlImage
    Protected WithEvents RptrDietHistoryList As Repeater
    Protected WithEvents Repeater1 As Repeater
    Protected WithEvents txtIpNo As HtmlInputText
    Protected WithEvents btnSearch As Button
    Protected WithEvents divSearch As HtmlGenericControl
    Protected WithEvents chk_Npo As HtmlInputCheckBox
    Protected WithEvents Sel_DietSetting As HtmlSelect
    Protected WithEvents div_EntryBlock As HtmlGenericControl
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents lblEdituser As HtmlGenericControl
    Protected WithEvents lblNSuser As HtmlGenericControl
    Protected WithEvents GoBack As HtmlInputButton
    Protected WithEvents ViewButton As HtmlInputButton
    Protected WithEvents btSave As Button
    Protected WithEvents CloseButton As HtmlInputButton
    Protected WithEvents stopDietList As HtmlInputButton
    Protected WithEvents btnSortSupplyTimeEntry As HtmlInputButton
    Protected WithEvents btnSoutSupplyTimeExtra As HtmlInputButton
    Protected WithEvents btnCartToRptr As HtmlInputButton
    Protected WithEvents btnloaddiet As HtmlInputButton
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents hidSlidePanelSatus As HtmlInputHidden
    Protected WithEvents DietBooking As HtmlForm
    Protected WithEvents divDietGroup As HtmlGenericControl
    Protected WithEvents RptDietGroup As Repeater
    Protected WithEvents RptrDietEntryTable As Repeater
    Protected WithEvents div_DietEntryList As HtmlGenericControl
    Protected WithEvents RptrExtraItemTable As Repeater
    Protected WithEvents div_extraItemTable As HtmlGenericControl

End Class
