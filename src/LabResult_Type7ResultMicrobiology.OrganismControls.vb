Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

    '''<summary>
    '''hdnVALorganismRemarks2 control.
    '''</summary>
    Protected WithEvents hdnVALorganismRemarks2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismGroup3 control.
    '''</summary>
    Protected WithEvents txtOrganismGroup3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismGroup3 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismGroup3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismGroup3 control.
    '''</summary>
    Protected WithEvents hdnVALorganismGroup3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismName3 control.
    '''</summary>
    Protected WithEvents txtOrganismName3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismName3 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismName3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismName3 control.
    '''</summary>
    Protected WithEvents hdnVALorganismName3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtGrowthColonyMl3 control.
    '''</summary>
    Protected WithEvents txtGrowthColonyMl3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTgrowthColonyMl3 control.
    '''</summary>
    Protected WithEvents hdnTXTgrowthColonyMl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALgrowthColonyMl3 control.
    '''</summary>
    Protected WithEvents hdnVALgrowthColonyMl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismRemarks3 control.
    '''</summary>
    Protected WithEvents txtOrganismRemarks3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismRemarks3 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismRemarks3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismRemarks3 control.
    '''</summary>
    Protected WithEvents hdnVALorganismRemarks3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismGroup4 control.
    '''</summary>
    Protected WithEvents txtOrganismGroup4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismGroup4 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismGroup4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismGroup4 control.
    '''</summary>
    Protected WithEvents hdnVALorganismGroup4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismName4 control.
    '''</summary>
    Protected WithEvents txtOrganismName4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismName4 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismName4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismName4 control.
    '''</summary>
    Protected WithEvents hdnVALorganismName4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtGrowthColonyMl4 control.
    '''</summary>
    Protected WithEvents txtGrowthColonyMl4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTgrowthColonyMl4 control.
    '''</summary>
    Protected WithEvents hdnTXTgrowthColonyMl4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALgrowthColonyMl4 control.
    '''</summary>
    Protected WithEvents hdnVALgrowthColonyMl4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtOrganismRemarks4 control.
    '''</summary>
    Protected WithEvents txtOrganismRemarks4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnTXTorganismRemarks4 control.
    '''</summary>
    Protected WithEvents hdnTXTorganismRemarks4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVALorganismRemarks4 control.
    '''</summary>
    Protected WithEvents hdnVALorganismRemarks4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''chkMicMethod control.
    '''</summary>
    Protected WithEvents chkMicMethod As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''PNLmicMethod control.
    '''</summary>
    Protected WithEvents PNLmicMethod As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''tabOrg1 control.
    '''</summary>
    Protected WithEvents tabOrg1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tabOrg2 control.
    '''</summary>
    Protected WithEvents tabOrg2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tabOrg3 control.
    '''</summary>
    Protected WithEvents tabOrg3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tabOrg4 control.
    '''</summary>
    Protected WithEvents tabOrg4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtSrchAntibiotic control.
    '''</summary>
    Protected WithEvents txtSrchAntibiotic As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''PLHOrganism1 control.
    '''</summary>
    Protected WithEvents PLHOrganism1 As Global.System.Web.UI.WebControls.PlaceHolder

    '''<summary>
    '''cmbBetalactamase control.
    '''</summary>
    Protected WithEvents cmbBetalactamase As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbESBL control.
    '''</summary>
    Protected WithEvents cmbESBL As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbProbableContaminant control.
    '''</summary>
    Protected WithEvents cmbProbableContaminant As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbVRE control.
    '''</summary>
    Protected WithEvents cmbVRE As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbCarbapenemase control.
    '''</summary>
    Protected WithEvents cmbCarbapenemase As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbAMPC control.
    '''</summary>
    Protected WithEvents cmbAMPC As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMethicillinResistance control.
    '''</summary>
    Protected WithEvents cmbMethicillinResistance As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMetallobetalactamase control.
    '''</summary>
    Protected WithEvents cmbMetallobetalactamase As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbInducibleClindamycin control.
    '''</summary>
    Protected WithEvents cmbInducibleClindamycin As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''divTab1 control.
    '''</summary>
    Protected WithEvents divTab1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''PLHOrganism2 control.
    '''</summary>
    Protected WithEvents PLHOrganism2 As Global.System.Web.UI.WebControls.PlaceHolder

    '''<summary>
    '''cmbBetalactamase1 control.
    '''</summary>
    Protected WithEvents cmbBetalactamase1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbESBL1 control.
    '''</summary>
    Protected WithEvents cmbESBL1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbProbableContaminant1 control.
    '''</summary>
    Protected WithEvents cmbProbableContaminant1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbVRE1 control.
    '''</summary>
    Protected WithEvents cmbVRE1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbCarbapenemase1 control.
    '''</summary>
    Protected WithEvents cmbCarbapenemase1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbAMPC1 control.
    '''</summary>
    Protected WithEvents cmbAMPC1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMethicillinResistance1 control.
    '''</summary>
    Protected WithEvents cmbMethicillinResistance1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMetallobetalactamase1 control.
    '''</summary>
    Protected WithEvents cmbMetallobetalactamase1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbInducibleClindamycin1 control.
    '''</summary>
    Protected WithEvents cmbInducibleClindamycin1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''divTab2 control.
    '''</summary>
    Protected WithEvents divTab2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''PLHOrganism3 control.
    '''</summary>
    Protected WithEvents PLHOrganism3 As Global.System.Web.UI.WebControls.PlaceHolder

    '''<summary>
    '''cmbBetalactamase2 control.
    '''</summary>
    Protected WithEvents cmbBetalactamase2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbESBL2 control.
    '''</summary>
    Protected WithEvents cmbESBL2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbProbableContaminant2 control.
    '''</summary>
    Protected WithEvents cmbProbableContaminant2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbVRE2 control.
    '''</summary>
    Protected WithEvents cmbVRE2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbCarbapenemase2 control.
    '''</summary>
    Protected WithEvents cmbCarbapenemase2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbAMPC2 control.
    '''</summary>
    Protected WithEvents cmbAMPC2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMethicillinResistance2 control.
    '''</summary>
    Protected WithEvents cmbMethicillinResistance2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMetallobetalactamase2 control.
    '''</summary>
    Protected WithEvents cmbMetallobetalactamase2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbInducibleClindamycin2 control.
    '''</summary>
    Protected WithEvents cmbInducibleClindamycin2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''divTab3 control.
    '''</summary>
    Protected WithEvents divTab3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''PLHOrganism4 control.
    '''</summary>
    Protected WithEvents PLHOrganism4 As Global.System.Web.UI.WebControls.PlaceHolder

    '''<summary>
    '''cmbBetalactamase3 control.
    '''</summary>
    Protected WithEvents cmbBetalactamase3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbESBL3 control.
    '''</summary>
    Protected WithEvents cmbESBL3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbProbableContaminant3 control.
    '''</summary>
    Protected WithEvents cmbProbableContaminant3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbVRE3 control.
    '''</summary>
    Protected WithEvents cmbVRE3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbCarbapenemase3 control.
    '''</summary>
    Protected WithEvents cmbCarbapenemase3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbAMPC3 control.
    '''</summary>
    Protected WithEvents cmbAMPC3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMethicillinResistance3 control.
    '''</summary>
    Protected WithEvents cmbMethicillinResistance3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbMetallobetalactamase3 control.
    '''</summary>
    Protected WithEvents cmbMetallobetalactamase3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbInducibleClindamycin3 control.
    '''</summary>
    Protected WithEvents cmbInducibleClindamycin3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''divTab4 control.
    '''</summary>
    Protected WithEvents divTab4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
End Class
