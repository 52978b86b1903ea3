' Declares the server-side fields for a microbiology result page: dropdowns for stain, microscopy
' and cell findings, remark and comment areas, a done-by entry, result-status checkboxes, buttons
' and hidden fields that carry state between the browser and the server. Each field is WithEvents,
' so Handles clauses can bind to its events. The page framework fills each field with the control
' whose ID matches the field name. The page also implements IRequiresSessionState for read-write
' session access, and it exposes typed shortcuts to the request's profile and application object.
Imports System.Web.Services
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class LabResult_Type7ResultMicrobiology

    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Each HtmlSelect exposes the posted choice through Value and SelectedIndex, and its options
    ''' through Items.
    ''' </summary>
    Protected WithEvents cmbFluorescent As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbSpecialstain As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbMicroscopy As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbPusCells As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbEpithelialCells As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbGramStain As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbZiehlNeelsen As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents cmbGrading As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents txtCommonRemarks As System.Web.UI.HtmlControls.HtmlTextArea
    Protected WithEvents txtDoneBy As System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Hidden inputs post back unchanged unless client script writes them, and the browser can see
    ''' their values.
    ''' </summary>
    Protected WithEvents hdnTXTdoneBy As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnVALdoneBy As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents PNLdoneBy As System.Web.UI.WebControls.Panel
    Protected WithEvents txtCommonComment As System.Web.UI.HtmlControls.HtmlTextArea
    ''' <summary>
    ''' An unchecked checkbox posts nothing, so Checked reads False after the postback.
    ''' </summary>
    Protected WithEvents chkApproveResult As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkProvisionalResult As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkHideResult As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkComplResult As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents spnResultCompletd As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents chkCancelOtherTests As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents btnViewpreResult As System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnclose As System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents BTNretriveOldData As System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnAntibioticSearch As System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnListAntibiotics As System.Web.UI.HtmlControls.HtmlInputButton
    ''' <summary>
    ''' The hidden inputs from here down hold page state in the posted form. Their Value is always a
    ''' string, so numeric or flag use needs conversion and must handle a blank value.
    ''' </summary>
    Protected WithEvents hdnCurrentTab As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnLabTechName As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnLabTechCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnOutletCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnRequiredAction As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnUserCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnTestGroup As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnTestCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdntestname As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnExistingSerial As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidRights As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnMicType As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnMicrobiologyParameterType As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidCancelStatus As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidOrgIsoMandatory As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnRsltCompltd As System.Web.UI.HtmlControls.HtmlInputHidden
    ''' <summary>
    ''' On asynchronous postbacks this panel refreshes only its own content, which requires a
    ''' ScriptManager on the page.
    ''' </summary>
    Protected WithEvents updMessage As System.Web.UI.UpdatePanel
    Protected WithEvents REmicrobiology As System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' DirectCast turns Nothing into Nothing, but throws InvalidCastException if the profile object
    ''' is another type.
    ''' </summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return DirectCast(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Gives typed access to members of the Global.asax application class, with the same DirectCast
    ''' behaviour.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return DirectCast(Me.Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

End Class
