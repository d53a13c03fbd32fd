Option Strict Off
Option Explicit On

Imports System
Imports PES2014Lib.Win32API
Imports PES2014Lib.DBAccess_Common
Imports PES2014Lib.DBAccess_Players
Imports PES2014Lib.DBAccess_Teams
Imports PES2014Lib.GUIManagement_Common
Imports PES2014Lib.Miscelleanous
Imports PES2014Lib.ModuleBase
Imports PES2014Lib.ModuleBase_2014
Imports PES2014Lib.Images_Management
Imports PES2014Lib.Logs_Management
Imports System.Data.OleDb

Imports FreeImageAPI
Imports nQuant
Imports FreeImageAPI.FreeImageEngine
Imports PES2014Lib.XMLManagement
Imports StickyWindows


Partial Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the pitch diagram for the team in row SI4 of Table_Teams_2014. It first sets the
    ''' icons so that only the captain's slot shows the captain image. It then fills in each
    ''' starter's shirt number and name, and finally moves ten of the eleven slots to their stored
    ''' PT1 coordinates. Every step overwrites state left by the previously shown team, so no step
    ''' can be skipped when another team is selected.
    ''' </summary>
    Private Sub AfficherPositionJoueur_PT1(ByVal SI4 As Integer)
        'Reset Formations
        Dim IDEqu As Integer = CInt(Main_Form.Table_Teams_2014.Rows(SI4).Item("ID"))
        ' SI4 is a row index into Table_Teams_2014, not a team ID; the team ID is read from that
        ' row's "ID" column. An empty result from Find_Index_Formation means no formation was
        ' found. In that case the whole method is skipped, and every icon, number, name and
        ' position keeps whatever the last shown team set.
        If ModuleBase.Find_Index_Formation(IDEqu) <> "" Then
            ' The returned string is used as a row index into Table_Formations_2014, not as a key
            ' to search for. A non-numeric result makes CInt throw here, and this line is outside
            ' the Try below, so the exception reaches the caller.
            Dim IDFormation As Integer = CInt(ModuleBase.Find_Index_Formation(IDEqu))


            ' Cap selects the captain slot: 0 is the goalkeeper control, and k from 1 to 10 is
            ' LabelControl_P(k+1). That is the same slot whose number and name come from row k
            ' further down, so Cap and the row order must stay aligned. This Select is outside the
            ' Try, so a failure reading or comparing Cap is not swallowed.
            Select Case Main_Form.Table_Formations_2014.Rows(IDFormation).Item("Cap")
                ' Case 0 is the only branch that puts the captain images on the goalkeeper
                ' control. The positioning block further down never moves that control, so in this
                ' case the captain icon stays wherever the goalkeeper already sits. The match
                ' compares the untyped Cap column value with the integer 0, which Option Strict
                ' Off allows.
                Case 0 'Capitaine Gardien
                    ' The captain control gets the _Cap image set for all three states. Hover and
                    ' Pressed share one image, so a press looks the same as a hover.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0_Cap
                    ' The hover image here is Form_icon0_sel_cap rather than Form_icon0_sel. The
                    ' captain slot therefore keeps a hover look that differs from the ten plain
                    ' slots, instead of falling back to the ordinary selected image when the
                    ' pointer is over it.
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    ' Every branch assigns all eleven controls, not just the captain. Without
                    ' that, the captain icon of the previously shown team would stay on its old
                    ' slot. Adding a new Cap value means writing all eleven slots again in the new
                    ' branch.
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    ' P2 is the first of the ten outfield slots, and it gets the plain triple
                    ' Form_icon0, Form_icon0_sel, Form_icon0_sel. P3 to P11 below repeat that same
                    ' triple because none of them is the captain in this branch.
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P11 is the last control reset in this branch. Once these three lines run,
                    ' the goalkeeper holds the only captain image among the eleven controls.
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 1 marks P2, the slot whose number and name come from row 1 in the
                ' table-based modes and whose position comes from row 1's PT1 coordinates. The
                ' captain icon therefore follows that row's stored location once the positioning
                ' block runs.
                Case 1 'Capitaine Défenseur gauche
                    ' The goalkeeper drops back to the plain images here. This removes a captain
                    ' icon left on it when the previously shown team had Cap 0.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' Apart from the goalkeeper reset, only this triple differs from the Case 0
                    ' branch. P2 takes the _Cap image, and its hover and pressed images are both
                    ' the shared _sel_cap resource.
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 2 marks P3, which is filled from row 2 for its number, name and PT1
                ' position. The offset of one between the Cap value and the P suffix holds in
                ' every numbered branch from 1 to 10.
                Case 2 'Capitaine Défenseur central gauche
                    ' Each numbered branch starts by putting the plain set back on the goalkeeper,
                    ' because only Case 0 gives it the captain images.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P3 takes the captain triple. P2 above and P4 to P11 below stay plain, so
                    ' exactly one of the eleven controls shows a captain image in this branch.
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 3 marks P4 and row 3. Example: a team whose Cap column holds 3 gets its
                ' captain icon on the slot placed from row 3's PlayerPositionX_PT1 and
                ' PlayerPositionY_PT1 values.
                Case 3 'Capitaine Défenseur central droit
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P4 is the captain slot for Cap 3. As in every captain branch, its hover and
                    ' pressed images are both Form_icon0_sel_cap.
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 4 marks P5. In all four edit modes further down, P5 is filled from index 4,
                ' either row 4 of TableFormationTmp_2014 or dvOrder(4).
                Case 4 'Capitaine Défenseur droit
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P5 takes the captain triple. The four controls before it and the six after
                    ' it keep the plain set.
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 5 marks P6, whose number, name and position all come from index 5. Moving
                ' the captain to another slot means changing the stored Cap value, not these image
                ' assignments.
                Case 5 'Capitaine Milieu défensif gauche
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P6 is the captain slot for Cap 5. The plain triples around it undo any
                    ' captain icon the previous team left on another slot.
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 6 marks P7, which is filled from index 6 and placed from row 6 of
                ' TableFormationTmp_2014.
                Case 6 'Capitaine Milieu Défensif droit
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P7 takes the captain triple here. All three of its image properties are
                    ' replaced, so no plain hover or pressed image from a previous team is left on
                    ' it.
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 7 marks P8, which is filled from index 7 and placed from row 7.
                Case 7 'Capitaine Milieu central gauche
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P8 is the captain slot for Cap 7. Its images switch back to the plain set in
                    ' every other branch, including Case Else.
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 8 marks P9, which is filled from index 8 and placed from row 8.
                Case 8 'Capitaine Milieu Central Droit
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P9 takes the captain triple. GK to P8 above and P10 to P11 below keep the
                    ' plain set.
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 9 marks P10, which is filled from index 9 and placed from row 9.
                Case 9 'Capitaine Milieu Offensif gauche
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P10 is the captain slot for Cap 9, with _sel_cap used for both hover and
                    ' pressed.
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Cap 10 marks P11, the last slot, fed by index 10. This icon change happens
                ' before the Try. With fewer than 11 rows in TableFormationTmp_2014, P11 still
                ' gets the captain image, but it is not moved to a new position.
                Case 10 'Capitaine Milieu Offensif droit
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' P11 takes the captain triple. This branch covers the highest Cap value that
                    ' shows a captain icon.
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' Any Cap value outside 0 to 10 shows no captain icon at all: every slot gets the
                ' plain image set.
                Case Else
                    ' This branch is reached for any Cap value with no matching branch, such as 11
                    ' or a negative number. Like the numbered branches it writes all eleven
                    ' controls, so a captain icon left by the previous team is cleared rather than
                    ' kept.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    ' Whichever branch ran, all 33 image properties, three on each of the eleven
                    ' controls, have now been written for the team being shown.
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            End Select
            'End Reset Formations
            Try
                ' Anything thrown from here on, such as a missing row, a missing column or a
                ' DBNull that cannot be converted, is caught and ignored. The assignments made
                ' before the failing one stay, and every later control keeps the previous team's
                ' text or location, with no message shown. An EDIT_MODE value not listed below
                ' leaves all numbers and names untouched, but the positions are still
                ' recalculated.
                Select Case EDIT_MODE
                    ' In this mode the numbers and names are read from TableFormationTmp_2014, the
                    ' same table that supplies the positions below. Each name therefore always
                    ' lands on the coordinates of its own row.
                    Case "DB_MODE"
                        ' Row i of TableFormationTmp_2014 feeds slot i: row 0 is the goalkeeper
                        ' and rows 1 to 10 are P2 to P11. The table must hold at least 11 rows in
                        ' that order. Otherwise an exception ends the update partway, as described
                        ' above.
                        LabelControl_GK.Text = Main_Form.TableFormationTmp_2014.Rows(0).Item("N°")
                        ' The shirt number goes into the Text of the icon control itself, so it
                        ' shows on the control that carries the images set above. The name goes
                        ' into a separate label so that it can be placed under the icon.
                        LabelControl_P2.Text = Main_Form.TableFormationTmp_2014.Rows(1).Item("N°")
                        LabelControl_P3.Text = Main_Form.TableFormationTmp_2014.Rows(2).Item("N°")
                        LabelControl_P4.Text = Main_Form.TableFormationTmp_2014.Rows(3).Item("N°")
                        LabelControl_P5.Text = Main_Form.TableFormationTmp_2014.Rows(4).Item("N°")
                        LabelControl_P6.Text = Main_Form.TableFormationTmp_2014.Rows(5).Item("N°")
                        LabelControl_P7.Text = Main_Form.TableFormationTmp_2014.Rows(6).Item("N°")
                        LabelControl_P8.Text = Main_Form.TableFormationTmp_2014.Rows(7).Item("N°")
                        LabelControl_P9.Text = Main_Form.TableFormationTmp_2014.Rows(8).Item("N°")
                        LabelControl_P10.Text = Main_Form.TableFormationTmp_2014.Rows(9).Item("N°")
                        ' All eleven numbers are written before any name. If a Nom value below
                        ' throws, the new numbers stay on screen next to the previous team's
                        ' names, and the positions are not recalculated either.
                        LabelControl_P11.Text = Main_Form.TableFormationTmp_2014.Rows(10).Item("N°")
                        'Labels
                        LabelGK.Text = Main_Form.TableFormationTmp_2014.Rows(0).Item("Nom")
                        ' Names come from the same rows as the numbers, so each name label matches
                        ' the shirt number shown in its slot.
                        LabelP2.Text = Main_Form.TableFormationTmp_2014.Rows(1).Item("Nom")
                        ' The columns N° and Nom are looked up by name on every line. If a column
                        ' is renamed, the first lookup throws, and the Catch ends the update at
                        ' that point.
                        LabelP3.Text = Main_Form.TableFormationTmp_2014.Rows(2).Item("Nom")
                        LabelP4.Text = Main_Form.TableFormationTmp_2014.Rows(3).Item("Nom")
                        LabelP5.Text = Main_Form.TableFormationTmp_2014.Rows(4).Item("Nom")
                        LabelP6.Text = Main_Form.TableFormationTmp_2014.Rows(5).Item("Nom")
                        LabelP7.Text = Main_Form.TableFormationTmp_2014.Rows(6).Item("Nom")
                        LabelP8.Text = Main_Form.TableFormationTmp_2014.Rows(7).Item("Nom")
                        ' Row 8 feeds P9 here, matching the row that places P9 further down.
                        LabelP9.Text = Main_Form.TableFormationTmp_2014.Rows(8).Item("Nom")
                        LabelP10.Text = Main_Form.TableFormationTmp_2014.Rows(9).Item("Nom")
                        LabelP11.Text = Main_Form.TableFormationTmp_2014.Rows(10).Item("Nom")
                    ' This branch reads exactly the same rows and columns as DB_MODE. A change to
                    ' one branch has to be copied to the other to keep both modes consistent.
                    Case "KITSERVER_MODE"
                        ' KITSERVER_MODE also reads TableFormationTmp_2014 rather than dvOrder. In
                        ' this mode too, each name sits on the position stored in its own row.
                        LabelControl_GK.Text = Main_Form.TableFormationTmp_2014.Rows(0).Item("N°")
                        LabelControl_P2.Text = Main_Form.TableFormationTmp_2014.Rows(1).Item("N°")
                        LabelControl_P3.Text = Main_Form.TableFormationTmp_2014.Rows(2).Item("N°")
                        LabelControl_P4.Text = Main_Form.TableFormationTmp_2014.Rows(3).Item("N°")
                        LabelControl_P5.Text = Main_Form.TableFormationTmp_2014.Rows(4).Item("N°")

                        ' P6 takes row 5, so the shift by one between the row index and the P
                        ' suffix holds in this branch as well.
                        LabelControl_P6.Text = Main_Form.TableFormationTmp_2014.Rows(5).Item("N°")
                        LabelControl_P7.Text = Main_Form.TableFormationTmp_2014.Rows(6).Item("N°")
                        LabelControl_P8.Text = Main_Form.TableFormationTmp_2014.Rows(7).Item("N°")
                        LabelControl_P9.Text = Main_Form.TableFormationTmp_2014.Rows(8).Item("N°")
                        LabelControl_P10.Text = Main_Form.TableFormationTmp_2014.Rows(9).Item("N°")
                        LabelControl_P11.Text = Main_Form.TableFormationTmp_2014.Rows(10).Item("N°")
                        'Labels
                        LabelGK.Text = Main_Form.TableFormationTmp_2014.Rows(0).Item("Nom")
                        ' Row 1 feeds the P2 name label, the same row that gave P2 its number
                        ' above.
                        LabelP2.Text = Main_Form.TableFormationTmp_2014.Rows(1).Item("Nom")
                        LabelP3.Text = Main_Form.TableFormationTmp_2014.Rows(2).Item("Nom")
                        LabelP4.Text = Main_Form.TableFormationTmp_2014.Rows(3).Item("Nom")
                        LabelP5.Text = Main_Form.TableFormationTmp_2014.Rows(4).Item("Nom")

                        ' Rows 5 to 10 fill the names of P6 to P11 in the same order as the
                        ' numbers above.
                        LabelP6.Text = Main_Form.TableFormationTmp_2014.Rows(5).Item("Nom")
                        LabelP7.Text = Main_Form.TableFormationTmp_2014.Rows(6).Item("Nom")
                        LabelP8.Text = Main_Form.TableFormationTmp_2014.Rows(7).Item("Nom")
                        LabelP9.Text = Main_Form.TableFormationTmp_2014.Rows(8).Item("Nom")
                        LabelP10.Text = Main_Form.TableFormationTmp_2014.Rows(9).Item("Nom")
                        LabelP11.Text = Main_Form.TableFormationTmp_2014.Rows(10).Item("Nom")
                    ' In these modes numbers and names come from dvOrder, but the positions below
                    ' are always read from TableFormationTmp_2014. A name lands on its own
                    ' player's coordinates only while dvOrder lists the starters in the same order
                    ' as the table's first eleven rows. dvOrder also needs at least 11 entries.
                    Case "OF_MODE", "OF_KITSERVER_MODE"
                        ' dvOrder is indexed from 0 to 10, exactly like the table rows in the
                        ' other modes. Each entry must expose N° and Nom, or the Catch ends the
                        ' update at the first lookup that fails.
                        LabelControl_GK.Text = dvOrder(0).Item("N°")
                        LabelControl_P2.Text = dvOrder(1).Item("N°")
                        LabelControl_P3.Text = dvOrder(2).Item("N°")
                        LabelControl_P4.Text = dvOrder(3).Item("N°")
                        LabelControl_P5.Text = dvOrder(4).Item("N°")
                        LabelControl_P6.Text = dvOrder(5).Item("N°")
                        LabelControl_P7.Text = dvOrder(6).Item("N°")
                        LabelControl_P8.Text = dvOrder(7).Item("N°")
                        LabelControl_P9.Text = dvOrder(8).Item("N°")
                        LabelControl_P10.Text = dvOrder(9).Item("N°")
                        LabelControl_P11.Text = dvOrder(10).Item("N°")


                        'Labels
                        LabelGK.Text = dvOrder(0).Item("Nom")
                        ' Same index-to-slot mapping as the numbers above: dvOrder(0) feeds the
                        ' goalkeeper name and dvOrder(1) to dvOrder(10) feed P2 to P11.
                        LabelP2.Text = dvOrder(1).Item("Nom")
                        LabelP3.Text = dvOrder(2).Item("Nom")
                        LabelP4.Text = dvOrder(3).Item("Nom")
                        LabelP5.Text = dvOrder(4).Item("Nom")

                        ' Each index here must match the row index used for the same slot in the
                        ' positioning block. For example, dvOrder(5) names P6, and P6's position
                        ' comes from Rows(5) of TableFormationTmp_2014.
                        LabelP6.Text = dvOrder(5).Item("Nom")
                        LabelP7.Text = dvOrder(6).Item("Nom")
                        LabelP8.Text = dvOrder(7).Item("Nom")
                        LabelP9.Text = dvOrder(8).Item("Nom")
                        LabelP10.Text = dvOrder(9).Item("Nom")
                        ' dvOrder(10) is the last entry read. An index out of range on any line
                        ' above is swallowed, and the remaining labels keep their old text.
                        LabelP11.Text = dvOrder(10).Item("Nom")

                End Select
                ' The whole positioning block sits inside the same Try as the text updates. An
                ' exception while filling numbers or names therefore also skips every Location
                ' change below, and all icons stay where the previous team put them.
                Dim X1 As Integer
                Dim Y1 As Integer
                ' Each Xk and Yk is an Integer and first receives the raw stored coordinate. A
                ' fractional value in the table is therefore rounded to a whole number before the
                ' scale factor is applied, and rounded again after the formula.
                Dim X2 As Integer
                Dim Y2 As Integer
                Dim X3 As Integer
                Dim Y3 As Integer
                Dim X4 As Integer
                Dim Y4 As Integer
                Dim X5 As Integer
                Dim Y5 As Integer
                Dim X6 As Integer
                Dim Y6 As Integer
                Dim X7 As Integer
                Dim Y7 As Integer
                Dim X8 As Integer
                Dim Y8 As Integer
                Dim X9 As Integer
                Dim Y9 As Integer
                Dim X10 As Integer
                Dim Y10 As Integer
                ' X11 and Y11 serve P11, the last slot, which is filled from row 10.
                Dim X11 As Integer
                Dim Y11 As Integer

                ' Positioning starts at row 1. The goalkeeper controls, row 0, are never moved
                ' here and keep their current location. Each of rows 1 to 10 moves one number icon
                ' and its name label together.
                X2 = Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionX_PT1")
                ' Assigning the Double result to an Integer under Option Strict Off rounds to the
                ' nearest whole number, with halves going to the even number. Example: a stored X
                ' of 50 gives 2.7211538461538463 × 50 − 10 = 126.06, which becomes 126. A stored X
                ' of 0 gives −10, so the control starts slightly left of the panel edge.
                X2 = (2.7211538461538463 * X2) - 10 'These figures are coming from reverse engineering
                ' Y2 is read from the same row as X2, so both axes describe one player. A DBNull
                ' in either column cannot be converted to Integer, and the exception ends the
                ' positioning at this slot.
                Y2 = Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionY_PT1")
                ' The Y axis is flipped: a larger stored Y moves the control up the pitch, toward
                ' a smaller pixel Y. Example: a stored Y of 10 gives 365 − 76.04 − 10 = 278.96,
                ' which becomes 279. A stored Y of 0 gives 355, and a stored Y of 48 gives −10.
                Y2 = 365 - (7.604166666666667 * Y2) - 10
                ' The converted values are the top-left corner of the number icon; the −10 in both
                ' formulas only shifts that corner.
                LabelControl_P2.Location = New Point((X2), (Y2))
                ' The name label is placed 15 px left of the icon's left edge and 22 px below its
                ' top, so it sits under the shirt number. Example: an icon at (126, 279) puts the
                ' name at (111, 301).
                LabelP2.Location = New Point((X2) - 15, (Y2 + 22))
                ' The same two formulas are repeated for every slot from here to P11. A change to
                ' either scale factor or offset must be made in all ten copies, or the slots will
                ' no longer line up on the same pitch.
                X3 = Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionX_PT1")
                ' P3 is placed from row 2, and slot k always reads row k−1. Example: a stored X of
                ' 26 gives 2.7211538461538463 × 26 − 10 = 60.75, which is stored as 61.
                X3 = (2.7211538461538463 * X3) - 10
                Y3 = Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionY_PT1")
                ' Example: a stored Y of 12 gives 365 − 91.25 − 10 = 263.75, which is stored as
                ' 264.
                Y3 = 365 - (7.604166666666667 * Y3) - 10
                LabelControl_P3.Location = New Point((X3), (Y3))
                ' The name's X is the icon's X minus 15, so an icon at X 61 puts its name at 46. A
                ' stored X of 0 puts the icon at −10 and the name at −25, partly past the left
                ' edge of the parent.
                LabelP3.Location = New Point((X3) - 15, (Y3 + 22))
                X4 = Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionX_PT1")
                ' Example for P4: a stored X of 104 gives 2.7211538461538463 × 104 − 10 = 273.
                X4 = (2.7211538461538463 * X4) - 10
                Y4 = Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionY_PT1")
                ' Example: a stored Y of 36 gives 365 − 273.75 − 10 = 81.25, which is stored as
                ' 81.
                Y4 = 365 - (7.604166666666667 * Y4) - 10
                LabelControl_P4.Location = New Point((X4), (Y4))
                ' With the icon at (273, 81) from the examples above, the name label goes to (258,
                ' 103).
                LabelP4.Location = New Point((X4) - 15, (Y4 + 22))
                ' P5 is placed from row 4, the same index that gave it its number and name in
                ' every edit mode.
                X5 = Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionX_PT1")
                X5 = (2.7211538461538463 * X5) - 10
                Y5 = Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionY_PT1")
                Y5 = 365 - (7.604166666666667 * Y5) - 10
                ' The icon and its label are both set from one converted pair. Moving only one of
                ' them would separate a shirt number from its name.
                LabelControl_P5.Location = New Point((X5), (Y5))
                LabelP5.Location = New Point((X5) - 15, (Y5 + 22))
                ' P6 is placed from row 5. Nothing checks for overlap: two rows with equal stored
                ' coordinates put both icons at the same point.
                X6 = Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionX_PT1")
                X6 = (2.7211538461538463 * X6) - 10
                Y6 = Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionY_PT1")
                Y6 = 365 - (7.604166666666667 * Y6) - 10
                LabelControl_P6.Location = New Point((X6), (Y6))
                LabelP6.Location = New Point((X6) - 15, (Y6 + 22))
                ' P7 is placed from row 6, with the same two formulas as every other slot.
                X7 = Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionX_PT1")
                X7 = (2.7211538461538463 * X7) - 10
                Y7 = Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionY_PT1")
                Y7 = 365 - (7.604166666666667 * Y7) - 10
                ' The converted values go straight into Location with no clamping, so a large
                ' stored coordinate can place the icon outside the visible area of its parent.
                LabelControl_P7.Location = New Point((X7), (Y7))
                LabelP7.Location = New Point((X7) - 15, (Y7 + 22))
                ' P8 is placed from row 7. Example: a stored X of 0 and a stored Y of 0 put the
                ' icon at (−10, 355) and its name at (−25, 377).
                X8 = Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionX_PT1")
                X8 = (2.7211538461538463 * X8) - 10
                Y8 = Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionY_PT1")
                Y8 = 365 - (7.604166666666667 * Y8) - 10
                LabelControl_P8.Location = New Point((X8), (Y8))
                LabelP8.Location = New Point((X8) - 15, (Y8 + 22))
                ' P9 is placed from row 8.
                X9 = Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionX_PT1")
                X9 = (2.7211538461538463 * X9) - 10
                Y9 = Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionY_PT1")
                Y9 = 365 - (7.604166666666667 * Y9) - 10
                LabelControl_P9.Location = New Point((X9), (Y9))
                LabelP9.Location = New Point((X9) - 15, (Y9 + 22))
                ' P10 is placed from row 9. If this row is the last one in the table, P11 below
                ' keeps its previous location.
                X10 = Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT1")
                X10 = (2.7211538461538463 * X10) - 10
                Y10 = Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT1")
                Y10 = 365 - (7.604166666666667 * Y10) - 10
                LabelControl_P10.Location = New Point((X10), (Y10))
                LabelP10.Location = New Point((X10) - 15, (Y10 + 22))
                ' Row 10 is the last row read, so the table must hold at least 11 rows for P11 to
                ' be placed. With fewer rows the exception is swallowed and P11 stays at its
                ' previous location.
                X11 = Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT1")
                ' Example for P11: a stored X of 52 gives 2.7211538461538463 × 52 − 10 = 131.5,
                ' which is stored as 132 because .5 goes to the even whole number.
                X11 = (2.7211538461538463 * X11) - 10
                Y11 = Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT1")
                ' Example: a stored Y of 24 gives a result near 172.5, so P11's top edge sits
                ' roughly in the middle of the 0 to 355 range the formula covers for stored Y
                ' values from 48 down to 0.
                Y11 = 365 - (7.604166666666667 * Y11) - 10
                LabelControl_P11.Location = New Point((X11), (Y11))
                ' This is the final Location change. If it runs, every outfield icon and name has
                ' been moved for the new team, and only the goalkeeper keeps its existing place.
                LabelP11.Location = New Point((X11) - 15, (Y11 + 22))
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
