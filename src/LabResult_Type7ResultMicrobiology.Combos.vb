' Fills the dropdown lists of a microbiology result page from lookup tables, and answers two
' antibiotic buttons with client-side script. LoadCombos uses one LabResultBLL instance to fetch
' one table per two-letter category code through GetMicroAgents. It binds each table's MA_CODE
' column as the item value and MAC_DESC as the item text, then puts a "--Select--" item with value
' "0" at the top, so every list starts with that item whether it is full or empty. Eight
' categories fill one list each, and nine fill a set of four lists from one shared table. Every
' list is cleared before it is filled, so calling LoadCombos again rebuilds the lists rather than
' adding to them. The two click handlers only queue script through RunScript, and they log any
' exception instead of letting it reach the page.
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Data

Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

#Region "Procedure"

#Region "Init Combos"
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is on the 44 dropdown controls. It
    ''' has no Try block, so an exception from GetMicroAgents or from binding stops the method
    ''' part-way. The lists already processed stay filled, and the later ones stay as they were
    ''' before the call.
    ''' </summary>
    Private Sub LoadCombos()

        ' One business-layer object serves all 17 lookups below and is not kept once the method
        ' returns.
        Dim objResultBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
        ' dt is reused for every category. Each table is fully bound before the next
        ' GetMicroAgents call replaces it, and DataBind has already turned its rows into list
        ' items, so reassigning dt does not change lists bound earlier.
        Dim dt As DataTable

        'Load Fluorescent Stain
        dt = objResultBLL.GetMicroAgents("FS", "")
        ' Clearing first matters on repeat calls, where the list may still hold items from an
        ' earlier load. The empty-table branch binds no rows, so without this step it could keep
        ' old items and gain a second "--Select--" item.
        cmbFluorescent.Items.Clear()
        ' dt must be a table, not Nothing, because Rows is read directly. A count of zero takes
        ' the Else branch; any positive count binds the rows.
        If dt.Rows.Count > 0 Then
            ' Assigning DataSource builds no items yet; they are created only when DataBind runs
            ' after the field names are set.
            cmbFluorescent.DataSource = dt
            ' MA_CODE becomes each item's Value and MAC_DESC its visible Text. DataBind fails if
            ' the table lacks either column, so every GetMicroAgents result used here must carry
            ' both.
            cmbFluorescent.DataValueField = "MA_CODE"
            cmbFluorescent.DataTextField = "MAC_DESC"
            ' Binding replaces the list's items with one item per row, in table order. The
            ' placeholder is therefore added only after this call: inserted before it, it would be
            ' dropped by the bind unless the control appends bound items.
            cmbFluorescent.DataBind()
            ' Index 0 puts "--Select--" ahead of the bound rows. Example: a table of 3 rows gives
            ' 4 items, with the placeholder at index 0 and the rows at 1 to 3. A row's
            ' SelectedIndex is therefore its table row index plus 1, and a list with no choice
            ' made reports the value "0".
            cmbFluorescent.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            ' Setting the source to Nothing drops any table assigned in an earlier load, so the
            ' bind below has no rows to add.
            cmbFluorescent.DataSource = Nothing
            cmbFluorescent.DataBind()
            ' With no rows, the list ends with exactly one item, "--Select--" with value "0". That
            ' is the same first item a filled list has, so code reading the selection sees the
            ' same value either way.
            cmbFluorescent.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Load Special Stain
        dt = objResultBLL.GetMicroAgents("SS", "")
        ' Special stain list: same steps as the fluorescent list, with category "SS". Each list
        ' inserts its own placeholder, so a change to the placeholder text or value has to be made
        ' in every copy of this block.
        cmbSpecialstain.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbSpecialstain.DataSource = dt
            cmbSpecialstain.DataValueField = "MA_CODE"
            cmbSpecialstain.DataTextField = "MAC_DESC"
            cmbSpecialstain.DataBind()
            cmbSpecialstain.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbSpecialstain.DataSource = Nothing
            cmbSpecialstain.DataBind()
            cmbSpecialstain.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Load Ziehi Neelsen
        dt = objResultBLL.GetMicroAgents("ZN", "")
        ' Category "ZN" feeds only cmbZiehlNeelsen. It follows the same placeholder rule, so a
        ' lookup that returns 0 rows still leaves one selectable item.
        cmbZiehlNeelsen.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbZiehlNeelsen.DataSource = dt
            cmbZiehlNeelsen.DataValueField = "MA_CODE"
            cmbZiehlNeelsen.DataTextField = "MAC_DESC"
            cmbZiehlNeelsen.DataBind()
            cmbZiehlNeelsen.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbZiehlNeelsen.DataSource = Nothing
            cmbZiehlNeelsen.DataBind()
            cmbZiehlNeelsen.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Load Grading
        dt = objResultBLL.GetMicroAgents("GD", "")
        ' Grading list from category "GD". As with every list here, the items appear in the order
        ' GetMicroAgents returns them, since nothing sorts the rows.
        cmbGrading.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbGrading.DataSource = dt
            cmbGrading.DataValueField = "MA_CODE"
            cmbGrading.DataTextField = "MAC_DESC"
            cmbGrading.DataBind()
            cmbGrading.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbGrading.DataSource = Nothing
            cmbGrading.DataBind()
            cmbGrading.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Load Microscopy
        dt = objResultBLL.GetMicroAgents("MY", "")
        ' Microscopy list from category "MY". Items.Clear runs before the row check, so it empties
        ' the list whether or not the lookup found rows.
        cmbMicroscopy.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbMicroscopy.DataSource = dt
            cmbMicroscopy.DataValueField = "MA_CODE"
            cmbMicroscopy.DataTextField = "MAC_DESC"
            cmbMicroscopy.DataBind()
            cmbMicroscopy.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbMicroscopy.DataSource = Nothing
            cmbMicroscopy.DataBind()
            cmbMicroscopy.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Pus Cells
        dt = objResultBLL.GetMicroAgents("PC", "")
        ' Pus cell list from category "PC". Items take their value from MA_CODE, so if two rows
        ' share a code the list holds two items with the same value, and reading by value cannot
        ' tell them apart.
        cmbPusCells.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbPusCells.DataSource = dt
            cmbPusCells.DataValueField = "MA_CODE"
            cmbPusCells.DataTextField = "MAC_DESC"
            cmbPusCells.DataBind()
            cmbPusCells.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbPusCells.DataSource = Nothing
            cmbPusCells.DataBind()
            cmbPusCells.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Epithelial Cells
        dt = objResultBLL.GetMicroAgents("EC", "")
        ' Epithelial cell list from category "EC". The second argument to GetMicroAgents is an
        ' empty string for every category in this method.
        cmbEpithelialCells.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbEpithelialCells.DataSource = dt
            cmbEpithelialCells.DataValueField = "MA_CODE"
            cmbEpithelialCells.DataTextField = "MAC_DESC"
            cmbEpithelialCells.DataBind()
            cmbEpithelialCells.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbEpithelialCells.DataSource = Nothing
            cmbEpithelialCells.DataBind()
            cmbEpithelialCells.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Gram Stain
        dt = objResultBLL.GetMicroAgents("GS", "")
        ' Gram stain list from category "GS", the last of the eight lists filled from a table of
        ' their own. The blocks after it fill four lists per lookup.
        cmbGramStain.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbGramStain.DataSource = dt
            cmbGramStain.DataValueField = "MA_CODE"
            cmbGramStain.DataTextField = "MAC_DESC"
            cmbGramStain.DataBind()
            cmbGramStain.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbGramStain.DataSource = Nothing
            cmbGramStain.DataBind()
            cmbGramStain.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Betalactamase
        ' One "BL" lookup fills cmbBetalactamase and cmbBetalactamase1 to 3, so all four always
        ' offer the same options in the same order.
        dt = objResultBLL.GetMicroAgents("BL", "")
        ' All four lists are cleared before the row check, so on a reload the whole set is rebuilt
        ' together and none keeps items from an earlier table.
        cmbBetalactamase.Items.Clear()
        cmbBetalactamase1.Items.Clear()
        cmbBetalactamase2.Items.Clear()
        cmbBetalactamase3.Items.Clear()
        ' One row count decides for all four lists: either all four get the rows plus the
        ' placeholder, or all four get only the placeholder. Example: 2 rows give each list 3
        ' items, 12 items across the set.
        If dt.Rows.Count > 0 Then
            ' The same DataTable is bound to four controls in turn. Each DataBind builds that
            ' control's own items, so a selection in one list does not change the others.
            cmbBetalactamase.DataSource = dt
            cmbBetalactamase.DataValueField = "MA_CODE"
            cmbBetalactamase.DataTextField = "MAC_DESC"
            cmbBetalactamase.DataBind()
            cmbBetalactamase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            ' The numbered lists repeat the field names of the first. If MA_CODE or MAC_DESC is
            ' renamed, all four bindings in each set need the change.
            cmbBetalactamase1.DataSource = dt
            cmbBetalactamase1.DataValueField = "MA_CODE"
            cmbBetalactamase1.DataTextField = "MAC_DESC"
            cmbBetalactamase1.DataBind()
            cmbBetalactamase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbBetalactamase2.DataSource = dt
            cmbBetalactamase2.DataValueField = "MA_CODE"
            cmbBetalactamase2.DataTextField = "MAC_DESC"
            cmbBetalactamase2.DataBind()
            cmbBetalactamase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbBetalactamase3.DataSource = dt
            cmbBetalactamase3.DataValueField = "MA_CODE"
            cmbBetalactamase3.DataTextField = "MAC_DESC"
            cmbBetalactamase3.DataBind()
            cmbBetalactamase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            ' Empty-table branch for the set: each of the four lists gets only "--Select--" with
            ' value "0", in the same order as the filled branch.
            cmbBetalactamase.DataSource = Nothing
            cmbBetalactamase.DataBind()
            cmbBetalactamase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbBetalactamase1.DataSource = Nothing
            cmbBetalactamase1.DataBind()
            cmbBetalactamase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbBetalactamase2.DataSource = Nothing
            cmbBetalactamase2.DataBind()
            cmbBetalactamase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbBetalactamase3.DataSource = Nothing
            cmbBetalactamase3.DataBind()
            cmbBetalactamase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Extended Spectrum Beta-Lactamase
        ' Same four-dropdown pattern as the beta-lactamase lists: one "EB" lookup fills cmbESBL
        ' and cmbESBL1 to 3 with identical options.
        dt = objResultBLL.GetMicroAgents("EB", "")
        cmbESBL.Items.Clear()
        cmbESBL1.Items.Clear()
        cmbESBL2.Items.Clear()
        cmbESBL3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbESBL.DataSource = dt
            cmbESBL.DataValueField = "MA_CODE"
            cmbESBL.DataTextField = "MAC_DESC"
            cmbESBL.DataBind()
            cmbESBL.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL1.DataSource = dt
            cmbESBL1.DataValueField = "MA_CODE"
            cmbESBL1.DataTextField = "MAC_DESC"
            cmbESBL1.DataBind()
            cmbESBL1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL2.DataSource = dt
            cmbESBL2.DataValueField = "MA_CODE"
            cmbESBL2.DataTextField = "MAC_DESC"
            cmbESBL2.DataBind()
            cmbESBL2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL3.DataSource = dt
            cmbESBL3.DataValueField = "MA_CODE"
            cmbESBL3.DataTextField = "MAC_DESC"
            cmbESBL3.DataBind()
            cmbESBL3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbESBL.DataSource = Nothing
            cmbESBL.DataBind()
            cmbESBL.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL1.DataSource = Nothing
            cmbESBL1.DataBind()
            cmbESBL1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL2.DataSource = Nothing
            cmbESBL2.DataBind()
            cmbESBL2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbESBL3.DataSource = Nothing
            cmbESBL3.DataBind()
            cmbESBL3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Probable Contaminant
        ' One "PT" lookup is shared by cmbProbableContaminant and its three numbered copies.
        dt = objResultBLL.GetMicroAgents("PT", "")
        ' Probable contaminant set: all four lists are cleared before any of them is bound. An
        ' exception from the first bind therefore leaves the other three empty rather than holding
        ' stale items.
        cmbProbableContaminant.Items.Clear()
        cmbProbableContaminant1.Items.Clear()
        cmbProbableContaminant2.Items.Clear()
        cmbProbableContaminant3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbProbableContaminant.DataSource = dt
            cmbProbableContaminant.DataValueField = "MA_CODE"
            cmbProbableContaminant.DataTextField = "MAC_DESC"
            cmbProbableContaminant.DataBind()
            cmbProbableContaminant.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant1.DataSource = dt
            cmbProbableContaminant1.DataValueField = "MA_CODE"
            cmbProbableContaminant1.DataTextField = "MAC_DESC"
            cmbProbableContaminant1.DataBind()
            cmbProbableContaminant1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant2.DataSource = dt
            cmbProbableContaminant2.DataValueField = "MA_CODE"
            cmbProbableContaminant2.DataTextField = "MAC_DESC"
            cmbProbableContaminant2.DataBind()
            cmbProbableContaminant2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant3.DataSource = dt
            cmbProbableContaminant3.DataValueField = "MA_CODE"
            cmbProbableContaminant3.DataTextField = "MAC_DESC"
            cmbProbableContaminant3.DataBind()
            cmbProbableContaminant3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbProbableContaminant.DataSource = Nothing
            cmbProbableContaminant.DataBind()
            cmbProbableContaminant.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant1.DataSource = Nothing
            cmbProbableContaminant1.DataBind()
            cmbProbableContaminant1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant2.DataSource = Nothing
            cmbProbableContaminant2.DataBind()
            cmbProbableContaminant2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbProbableContaminant3.DataSource = Nothing
            cmbProbableContaminant3.DataBind()
            cmbProbableContaminant3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'VRE
        ' One "VR" lookup is shared by cmbVRE and cmbVRE1 to 3.
        dt = objResultBLL.GetMicroAgents("VR", "")
        ' VRE set: because the four lists share one table, a category with n rows puts n + 1 items
        ' in each of them, which is 1 item when the lookup is empty.
        cmbVRE.Items.Clear()
        cmbVRE1.Items.Clear()
        cmbVRE2.Items.Clear()
        cmbVRE3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbVRE.DataSource = dt
            cmbVRE.DataValueField = "MA_CODE"
            cmbVRE.DataTextField = "MAC_DESC"
            cmbVRE.DataBind()
            cmbVRE.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE1.DataSource = dt
            cmbVRE1.DataValueField = "MA_CODE"
            cmbVRE1.DataTextField = "MAC_DESC"
            cmbVRE1.DataBind()
            cmbVRE1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE2.DataSource = dt
            cmbVRE2.DataValueField = "MA_CODE"
            cmbVRE2.DataTextField = "MAC_DESC"
            cmbVRE2.DataBind()
            cmbVRE2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE3.DataSource = dt
            cmbVRE3.DataValueField = "MA_CODE"
            cmbVRE3.DataTextField = "MAC_DESC"
            cmbVRE3.DataBind()
            cmbVRE3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbVRE.DataSource = Nothing
            cmbVRE.DataBind()
            cmbVRE.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE1.DataSource = Nothing
            cmbVRE1.DataBind()
            cmbVRE1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE2.DataSource = Nothing
            cmbVRE2.DataBind()
            cmbVRE2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbVRE3.DataSource = Nothing
            cmbVRE3.DataBind()
            cmbVRE3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If


        'Carbapenemase
        ' One "CA" lookup is shared by cmbCarbapenemase and its three numbered copies.
        dt = objResultBLL.GetMicroAgents("CA", "")
        ' Carbapenemase set, category "CA": GetMicroAgents is called once here, not once per list,
        ' so the four lists always show the same rows.
        cmbCarbapenemase.Items.Clear()
        cmbCarbapenemase1.Items.Clear()
        cmbCarbapenemase2.Items.Clear()
        cmbCarbapenemase3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbCarbapenemase.DataSource = dt
            cmbCarbapenemase.DataValueField = "MA_CODE"
            cmbCarbapenemase.DataTextField = "MAC_DESC"
            cmbCarbapenemase.DataBind()
            cmbCarbapenemase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase1.DataSource = dt
            cmbCarbapenemase1.DataValueField = "MA_CODE"
            cmbCarbapenemase1.DataTextField = "MAC_DESC"
            cmbCarbapenemase1.DataBind()
            cmbCarbapenemase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase2.DataSource = dt
            cmbCarbapenemase2.DataValueField = "MA_CODE"
            cmbCarbapenemase2.DataTextField = "MAC_DESC"
            cmbCarbapenemase2.DataBind()
            cmbCarbapenemase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase3.DataSource = dt
            cmbCarbapenemase3.DataValueField = "MA_CODE"
            cmbCarbapenemase3.DataTextField = "MAC_DESC"
            cmbCarbapenemase3.DataBind()
            cmbCarbapenemase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbCarbapenemase.DataSource = Nothing
            cmbCarbapenemase.DataBind()
            cmbCarbapenemase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase1.DataSource = Nothing
            cmbCarbapenemase1.DataBind()
            cmbCarbapenemase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase2.DataSource = Nothing
            cmbCarbapenemase2.DataBind()
            cmbCarbapenemase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbCarbapenemase3.DataSource = Nothing
            cmbCarbapenemase3.DataBind()
            cmbCarbapenemase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'AmpC
        ' One "AC" lookup is shared by cmbAMPC and cmbAMPC1 to 3.
        dt = objResultBLL.GetMicroAgents("AC", "")
        ' AmpC set, category "AC": the placeholder value "0" is the same in all four lists, so
        ' each list in the set with no choice made reports "0" as its value.
        cmbAMPC.Items.Clear()
        cmbAMPC1.Items.Clear()
        cmbAMPC2.Items.Clear()
        cmbAMPC3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbAMPC.DataSource = dt
            cmbAMPC.DataValueField = "MA_CODE"
            cmbAMPC.DataTextField = "MAC_DESC"
            cmbAMPC.DataBind()
            cmbAMPC.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC1.DataSource = dt
            cmbAMPC1.DataValueField = "MA_CODE"
            cmbAMPC1.DataTextField = "MAC_DESC"
            cmbAMPC1.DataBind()
            cmbAMPC1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC2.DataSource = dt
            cmbAMPC2.DataValueField = "MA_CODE"
            cmbAMPC2.DataTextField = "MAC_DESC"
            cmbAMPC2.DataBind()
            cmbAMPC2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC3.DataSource = dt
            cmbAMPC3.DataValueField = "MA_CODE"
            cmbAMPC3.DataTextField = "MAC_DESC"
            cmbAMPC3.DataBind()
            cmbAMPC3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbAMPC.DataSource = Nothing
            cmbAMPC.DataBind()
            cmbAMPC.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC1.DataSource = Nothing
            cmbAMPC1.DataBind()
            cmbAMPC1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC2.DataSource = Nothing
            cmbAMPC2.DataBind()
            cmbAMPC2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbAMPC3.DataSource = Nothing
            cmbAMPC3.DataBind()
            cmbAMPC3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Methicillin Resistance
        ' One "MR" lookup is shared by cmbMethicillinResistance and its three numbered copies.
        dt = objResultBLL.GetMicroAgents("MR", "")
        ' Methicillin resistance set, category "MR": as in every list here, an item's text comes
        ' from MAC_DESC and its value from MA_CODE, so what the user sees differs from the value
        ' the control reports.
        cmbMethicillinResistance.Items.Clear()
        cmbMethicillinResistance1.Items.Clear()
        cmbMethicillinResistance2.Items.Clear()
        cmbMethicillinResistance3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbMethicillinResistance.DataSource = dt
            cmbMethicillinResistance.DataValueField = "MA_CODE"
            cmbMethicillinResistance.DataTextField = "MAC_DESC"
            cmbMethicillinResistance.DataBind()
            cmbMethicillinResistance.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance1.DataSource = dt
            cmbMethicillinResistance1.DataValueField = "MA_CODE"
            cmbMethicillinResistance1.DataTextField = "MAC_DESC"
            cmbMethicillinResistance1.DataBind()
            cmbMethicillinResistance1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance2.DataSource = dt
            cmbMethicillinResistance2.DataValueField = "MA_CODE"
            cmbMethicillinResistance2.DataTextField = "MAC_DESC"
            cmbMethicillinResistance2.DataBind()
            cmbMethicillinResistance2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance3.DataSource = dt
            cmbMethicillinResistance3.DataValueField = "MA_CODE"
            cmbMethicillinResistance3.DataTextField = "MAC_DESC"
            cmbMethicillinResistance3.DataBind()
            cmbMethicillinResistance3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbMethicillinResistance.DataSource = Nothing
            cmbMethicillinResistance.DataBind()
            cmbMethicillinResistance.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance1.DataSource = Nothing
            cmbMethicillinResistance1.DataBind()
            cmbMethicillinResistance1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance2.DataSource = Nothing
            cmbMethicillinResistance2.DataBind()
            cmbMethicillinResistance2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMethicillinResistance3.DataSource = Nothing
            cmbMethicillinResistance3.DataBind()
            cmbMethicillinResistance3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Metallobetalactamase
        ' One "ME" lookup is shared by cmbMetallobetalactamase and its three numbered copies.
        dt = objResultBLL.GetMicroAgents("ME", "")
        ' Metallo-beta-lactamase set, category "ME": within the set, the unnumbered list is
        ' handled first, then 1, 2 and 3, in both branches.
        cmbMetallobetalactamase.Items.Clear()
        cmbMetallobetalactamase1.Items.Clear()
        cmbMetallobetalactamase2.Items.Clear()
        cmbMetallobetalactamase3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbMetallobetalactamase.DataSource = dt
            cmbMetallobetalactamase.DataValueField = "MA_CODE"
            cmbMetallobetalactamase.DataTextField = "MAC_DESC"
            cmbMetallobetalactamase.DataBind()
            cmbMetallobetalactamase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase1.DataSource = dt
            cmbMetallobetalactamase1.DataValueField = "MA_CODE"
            cmbMetallobetalactamase1.DataTextField = "MAC_DESC"
            cmbMetallobetalactamase1.DataBind()
            cmbMetallobetalactamase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase2.DataSource = dt
            cmbMetallobetalactamase2.DataValueField = "MA_CODE"
            cmbMetallobetalactamase2.DataTextField = "MAC_DESC"
            cmbMetallobetalactamase2.DataBind()
            cmbMetallobetalactamase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase3.DataSource = dt
            cmbMetallobetalactamase3.DataValueField = "MA_CODE"
            cmbMetallobetalactamase3.DataTextField = "MAC_DESC"
            cmbMetallobetalactamase3.DataBind()
            cmbMetallobetalactamase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbMetallobetalactamase.DataSource = Nothing
            cmbMetallobetalactamase.DataBind()
            cmbMetallobetalactamase.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase1.DataSource = Nothing
            cmbMetallobetalactamase1.DataBind()
            cmbMetallobetalactamase1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase2.DataSource = Nothing
            cmbMetallobetalactamase2.DataBind()
            cmbMetallobetalactamase2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbMetallobetalactamase3.DataSource = Nothing
            cmbMetallobetalactamase3.DataBind()
            cmbMetallobetalactamase3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

        'Inducible Clindamycin
        ' One "IC" lookup is shared by cmbInducibleClindamycin and its three numbered copies. This
        ' is the last list loaded.
        dt = objResultBLL.GetMicroAgents("IC", "")
        ' Last lookup. Once this block ends, all 44 lists hold at least the "--Select--" item.
        cmbInducibleClindamycin.Items.Clear()
        cmbInducibleClindamycin1.Items.Clear()
        cmbInducibleClindamycin2.Items.Clear()
        cmbInducibleClindamycin3.Items.Clear()
        If dt.Rows.Count > 0 Then
            cmbInducibleClindamycin.DataSource = dt
            cmbInducibleClindamycin.DataValueField = "MA_CODE"
            cmbInducibleClindamycin.DataTextField = "MAC_DESC"
            cmbInducibleClindamycin.DataBind()
            cmbInducibleClindamycin.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin1.DataSource = dt
            cmbInducibleClindamycin1.DataValueField = "MA_CODE"
            cmbInducibleClindamycin1.DataTextField = "MAC_DESC"
            cmbInducibleClindamycin1.DataBind()
            cmbInducibleClindamycin1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin2.DataSource = dt
            cmbInducibleClindamycin2.DataValueField = "MA_CODE"
            cmbInducibleClindamycin2.DataTextField = "MAC_DESC"
            cmbInducibleClindamycin2.DataBind()
            cmbInducibleClindamycin2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin3.DataSource = dt
            cmbInducibleClindamycin3.DataValueField = "MA_CODE"
            cmbInducibleClindamycin3.DataTextField = "MAC_DESC"
            cmbInducibleClindamycin3.DataBind()
            cmbInducibleClindamycin3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        Else
            cmbInducibleClindamycin.DataSource = Nothing
            cmbInducibleClindamycin.DataBind()
            cmbInducibleClindamycin.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin1.DataSource = Nothing
            cmbInducibleClindamycin1.DataBind()
            cmbInducibleClindamycin1.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin2.DataSource = Nothing
            cmbInducibleClindamycin2.DataBind()
            cmbInducibleClindamycin2.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))

            cmbInducibleClindamycin3.DataSource = Nothing
            cmbInducibleClindamycin3.DataBind()
            cmbInducibleClindamycin3.Items.Insert(0, New System.Web.UI.WebControls.ListItem("--Select--", "0"))
        End If

    End Sub
#End Region

#End Region

#Region "Events"

    ''' <summary>
    ''' Runs on a server-side click of btnAntibioticSearch and performs no search. It queues an info
    ''' message with fixed text, then the fixScroll script.
    ''' </summary>
    Protected Sub btnAntibioticSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAntibioticSearch.ServerClick
        ' The Try keeps an exception from RunScript inside the handler, where it is logged and the
        ' postback carries on.
        Try
            RunScript("ShowError('Info','Under Development');", False)
            ' Issued after the message script. This call passes True where the first passed False,
            ' and the two scripts are requested in this order.
            RunScript("fixScroll();", True)
        Catch ex As Exception
            ' Only the exception message goes to the log, after the handler's label; the exception
            ' type and stack trace are not written. The other three arguments are passed as
            ' Nothing and empty strings.
            objGenFun.AddToLogFile("Microbiology Antibiotic Search Error : " + ex.Message, Nothing, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a server-side click of btnListAntibiotics and answers with an info message whose
    ''' text is the posted Value of hdnCurrentTab.
    ''' </summary>
    Protected Sub btnListAntibiotics_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListAntibiotics.ServerClick
        Try
            ' JavaScriptStringEncode escapes quotes, backslashes and control characters. A value
            ' containing an apostrophe is written as an escape sequence, so it stays inside the
            ' single-quoted second argument of ShowError instead of ending the string early.
            RunScript("ShowError('Info','" + System.Web.HttpUtility.JavaScriptStringEncode(hdnCurrentTab.Value) + "');", False)
        Catch ex As Exception
            ' Logged the same way as the search handler but with its own label, so failures from
            ' the two buttons can be told apart in the log.
            objGenFun.AddToLogFile("Microbiology Antibiotic Listing Error : " + ex.Message, Nothing, "", "")
        End Try
    End Sub

#End Region

End Class
