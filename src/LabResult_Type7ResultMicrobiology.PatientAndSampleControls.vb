' Declares the page's server controls as protected fields so the class's other partial code can
' read and set them. ASP.NET assigns each field to the markup control whose ID matches the field
' name, so renaming a field or an ID without the other breaks that link. The controls fall into
' three groups: a patient and bill header, sample entry inputs, and two matching organism rows.
' Many visible inputs are backed by hidden inputs, because a hidden input's value comes back with
' each form post and can be read in code.
Imports Microsoft.VisualBasic

Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' HtmlHead gives server code access to the page head, for example to set the title or add
    ''' header items.
    ''' </summary>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    ''' <summary>
    ''' The ScriptManager is needed by any ASP.NET AJAX control or script service on the page, and a
    ''' page may hold only one.
    ''' </summary>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    ''' <summary>
    ''' A CheckBoxList keeps its checked items across postbacks, so code can read Items and their
    ''' Selected flags after the form is sent.
    ''' </summary>
    Protected WithEvents chkListGrossTemplates As Global.System.Web.UI.WebControls.CheckBoxList
    ''' <summary>
    ''' HtmlInputButton with WithEvents lets code handle its ServerClick event through a Handles
    ''' clause; the name is spelled as in the markup ID and must stay that way.
    ''' </summary>
    Protected WithEvents btnRetrive As Global.System.Web.UI.HtmlControls.HtmlInputButton
    ''' <summary>
    ''' Header fields are shown as div content, which is not sent with the form. Where the page
    ''' needs a header value on postback, a hidden input sits beside the div to carry it.
    ''' </summary>
    Protected WithEvents DivBillNo As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hdnBillBookNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnBillNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivPtId As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' The patient number travels in this hidden input, not in the DivPtId text, so code reading it
    ''' on postback uses Value.
    ''' </summary>
    Protected WithEvents hdnPatientNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivPtName As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents divLgnd As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivDoctor As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hdnDoctorCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivSex As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hdnSex As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivHospitalClinic As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hdnHospitalCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivSampleno As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivAge As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' Age is held as three separate hidden values for days, months and years. Code that builds or
    ''' reads the age has to handle all three together.
    ''' </summary>
    Protected WithEvents hdnDayAge As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnMothAge As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnYearAge As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivDepartment As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivLocationType As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivLocationName As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivUnitName As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivWorklistno As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents LBLtest As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' The sample inputs below are HtmlInputText, so code reads and sets what the user typed
    ''' through the Value property.
    ''' </summary>
    Protected WithEvents txtLabNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Receipt has two inputs, one for date and time and one for date only. A change to one may
    ''' need a matching change to the other.
    ''' </summary>
    Protected WithEvents txtDateTimeOfReceipt As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtDateOfReceipt As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtSpecimen As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Many visible inputs are followed by two hidden inputs whose names differ only by TXT and
    ''' VAL. A change to either member of such a pair needs the other checked, since both come back
    ''' together on each post.
    ''' </summary>
    Protected WithEvents hdnTXTspecimen As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALspecimen As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtFluidType As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdntxtFluidType As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALFluidType As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtSampleVolume As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAnatomicalSite As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdntxtAnatomicalSite As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALAnatomicalSite As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtInvestigation As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTinvestigation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALinvestigation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtSmearORDeposit As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTsmearORdeposit As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALsmearORdeposit As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtReportDateTime As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCulture As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTculture As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALculture As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtIsolation As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTIsolation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALIsolation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    ''' <summary>
    ''' Organism row 1 holds four inputs: group, name, growth colony per ml and remarks. Each has
    ''' its own hidden TXT and VAL pair.
    ''' </summary>
    Protected WithEvents txtOrganismGroup1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTorganismGroup1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALorganismGroup1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOrganismName1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTorganismName1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALorganismName1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtGrowthColonyMl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTgrowthColonyMl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALgrowthColonyMl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOrganismRemarks1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTorganismRemarks1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALorganismRemarks1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    ''' <summary>
    ''' Organism row 2 repeats row 1's field set with suffix 2, so code that loops or copies across
    ''' rows relies on the names matching suffix for suffix.
    ''' </summary>
    Protected WithEvents txtOrganismGroup2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTorganismGroup2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALorganismGroup2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOrganismName2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTorganismName2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALorganismName2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtGrowthColonyMl2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnTXTgrowthColonyMl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALgrowthColonyMl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOrganismRemarks2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Row 2 remarks ends the list with a TXT hidden input and no VAL partner, so code handling the
    ''' two rows alike has to allow for this one difference.
    ''' </summary>
    Protected WithEvents hdnTXTorganismRemarks2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

End Class
